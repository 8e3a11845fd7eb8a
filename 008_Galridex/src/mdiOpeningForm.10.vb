Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Imports System
Imports System.IO
Imports System.Text
Imports System.Xml
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Win32
Imports TMG.printing
Imports TMG.printing.PrintFactory
Imports TMG.printing.PrintForm
Imports BrariRen.PrintForm
Imports BrariRen.PrintAdapters
Imports BrariRen.PrintPreview

Partial Public Class mdiOpeningForm
    Inherits System.Windows.Forms.Form

    'set visibity of reactant and product toolbar buttons
    Friend Sub SetReactantProductMenuVisibility(ByVal PageType As FormType)
        ' MaxPage holds how many reactant or product pages exist, and the loop compares each step
        ' Pg against it. SetReactantsProducts is handed the matching Reactants or Products
        ' collection before any button is changed.
        Dim MaxPage As Integer
        If PageType = FormType.ReactantPageForm Then
            MaxPage = ReactantPages.Count
            SetReactantsProducts(Reactants)
        Else
            MaxPage = ProductPages.Count
            SetReactantsProducts(Products)
        End If
        'Generate reactant toolbar buttons as needed
        Dim Pg As Integer
        For Pg = 1 To 9
            If MaxPage >= Pg Then
                ' The selector is Pg + 1, so loop step 1 drives button 2 and step 8 drives button
                ' 9. At Pg = 9 the selector is 10, which matches no case, so that pass changes
                ' nothing. Every case passes Pg - 1 as the picture index, which means button n
                ' always gets picture slot n - 2.
                Select Case Pg + 1
                    ' For a page that exists, the button one page number higher is made visible
                    ' and given its picture. In most cases the button after it is also enabled, so
                    ' it is ready to be shown on a later pass.
                    Case 2
                        If PageType = FormType.ReactantPageForm Then
                            tsbDropReactantPg2.Visible = True
                            tsbDropReactantPg3.Enabled = True
                            tsbDropReactantPg2.Image = GetToolBarReactantButtonPic(0)
                        Else
                            tsbDropProductPg2.Visible = True
                            tsbDropProductPg3.Enabled = True
                            tsbDropProductPg2.Image = GetToolBarProductButtonPic(0)
                        End If
                    Case 3
                        If PageType = FormType.ReactantPageForm Then
                            tsbDropReactantPg3.Visible = True
                            tsbDropReactantPg4.Enabled = True
                            tsbDropReactantPg3.Image = GetToolBarReactantButtonPic(1)
                        Else
                            tsbDropProductPg3.Visible = True
                            tsbDropProductPg4.Enabled = True
                            tsbDropProductPg3.Image = GetToolBarProductButtonPic(1)
                        End If
                    Case 4
                        If PageType = FormType.ReactantPageForm Then
                            tsbDropReactantPg4.Visible = True
                            tsbDropReactantPg5.Enabled = True
                            tsbDropReactantPg4.Image = GetToolBarReactantButtonPic(2)
                        Else
                            tsbDropProductPg4.Visible = True
                            tsbDropProductPg5.Enabled = True
                            tsbDropProductPg4.Image = GetToolBarProductButtonPic(2)
                        End If
                    Case 5
                        If PageType = FormType.ReactantPageForm Then
                            tsbDropReactantPg5.Visible = True
                            tsbDropReactantPg5.Enabled = True
                            tsbDropReactantPg5.Image = GetToolBarReactantButtonPic(3)
                        Else
                            tsbDropProductPg5.Visible = True
                            tsbDropProductPg6.Enabled = True
                            tsbDropProductPg5.Image = GetToolBarProductButtonPic(3)
                        End If
                    Case 6
                        If PageType = FormType.ReactantPageForm Then
                            tsbDropReactantPg6.Visible = True
                            tsbDropReactantPg6.Enabled = True
                            tsbDropReactantPg6.Image = GetToolBarReactantButtonPic(4)
                        Else
                            tsbDropProductPg6.Visible = True
                            tsbDropProductPg7.Enabled = True
                            tsbDropProductPg6.Image = GetToolBarProductButtonPic(4)
                        End If
                    Case 7
                        If PageType = FormType.ReactantPageForm Then
                            tsbDropReactantPg7.Visible = True
                            tsbDropReactantPg7.Enabled = True
                            tsbDropReactantPg7.Image = GetToolBarReactantButtonPic(5)
                        Else
                            tsbDropProductPg7.Visible = True
                            tsbDropProductPg8.Enabled = True
                            tsbDropProductPg7.Image = GetToolBarProductButtonPic(5)
                        End If
                    Case 8
                        If PageType = FormType.ReactantPageForm Then
                            tsbDropReactantPg8.Visible = True
                            tsbDropReactantPg8.Enabled = True
                            tsbDropReactantPg8.Image = GetToolBarReactantButtonPic(6)
                        Else
                            tsbDropProductPg8.Visible = True
                            tsbDropProductPg9.Enabled = True
                            tsbDropProductPg8.Image = GetToolBarProductButtonPic(6)
                        End If
                    Case 9
                        If PageType = FormType.ReactantPageForm Then
                            tsbDropReactantPg9.Visible = True
                            tsbDropReactantPg9.Enabled = True
                            tsbDropReactantPg9.Image = GetToolBarReactantButtonPic(7)
                        Else
                            tsbDropProductPg9.Visible = True
                            tsbDropProductPg9.Enabled = True
                            tsbDropProductPg9.Image = GetToolBarProductButtonPic(7)
                        End If
                End Select
            Else
                ' This branch hides and disables each button whose page number is above MaxPage +
                ' 1. Traced with three reactant pages: Pg 1 to 3 show buttons 2 to 4, and the Pg 3
                ' pass enables button 5. Then Pg 4 selects case 5 here and hides and disables
                ' button 5 again. Pg 5 to 8 hide buttons 6 to 9. The result is that only buttons 2
                ' to 4 stay visible.
                Select Case Pg + 1
                    Case 2
                        If PageType = FormType.ReactantPageForm Then
                            tsbDropReactantPg2.Visible = False
                            tsbDropReactantPg2.Enabled = False
                            tsbDropReactantPg2.Image = GetToolBarReactantButtonPic(0)
                        Else
                            tsbDropProductPg2.Visible = False
                            tsbDropProductPg2.Enabled = False
                            tsbDropProductPg2.Image = GetToolBarProductButtonPic(0)
                        End If
                    Case 3
                        If PageType = FormType.ReactantPageForm Then
                            tsbDropReactantPg3.Visible = False
                            tsbDropReactantPg3.Enabled = False
                            tsbDropReactantPg3.Image = GetToolBarReactantButtonPic(1)
                        Else
                            tsbDropProductPg3.Visible = False
                            tsbDropProductPg3.Enabled = False
                            tsbDropProductPg3.Image = GetToolBarProductButtonPic(1)
                        End If
                    Case 4
                        If PageType = FormType.ReactantPageForm Then
                            tsbDropReactantPg4.Visible = False
                            tsbDropReactantPg4.Enabled = False
                            tsbDropReactantPg4.Image = GetToolBarReactantButtonPic(2)
                        Else
                            tsbDropProductPg4.Visible = False
                            tsbDropProductPg4.Enabled = False
                            tsbDropProductPg4.Image = GetToolBarProductButtonPic(2)
                        End If
                    Case 5
                        If PageType = FormType.ReactantPageForm Then
                            tsbDropReactantPg5.Visible = False
                            tsbDropReactantPg5.Enabled = False
                            tsbDropReactantPg5.Image = GetToolBarReactantButtonPic(3)
                        Else
                            tsbDropProductPg5.Visible = False
                            tsbDropProductPg5.Enabled = False
                            tsbDropProductPg5.Image = GetToolBarProductButtonPic(3)
                        End If
                    Case 6
                        If PageType = FormType.ReactantPageForm Then
                            tsbDropReactantPg6.Visible = False
                            tsbDropReactantPg6.Enabled = False
                            tsbDropReactantPg6.Image = GetToolBarReactantButtonPic(4)
                        Else
                            tsbDropProductPg6.Visible = False
                            tsbDropProductPg6.Enabled = False
                            tsbDropProductPg6.Image = GetToolBarProductButtonPic(4)
                        End If
                    Case 7
                        If PageType = FormType.ReactantPageForm Then
                            tsbDropReactantPg7.Visible = False
                            tsbDropReactantPg7.Enabled = False
                            tsbDropReactantPg7.Image = GetToolBarReactantButtonPic(5)
                        Else
                            tsbDropProductPg7.Visible = False
                            tsbDropProductPg7.Enabled = False
                            tsbDropProductPg7.Image = GetToolBarProductButtonPic(5)
                        End If
                    Case 8
                        If PageType = FormType.ReactantPageForm Then
                            tsbDropReactantPg8.Visible = False
                            tsbDropReactantPg8.Enabled = False
                            tsbDropReactantPg8.Image = GetToolBarReactantButtonPic(6)
                        Else
                            tsbDropProductPg8.Visible = False
                            tsbDropProductPg8.Enabled = False
                            tsbDropProductPg8.Image = GetToolBarProductButtonPic(6)
                        End If
                    Case 9
                        If PageType = FormType.ReactantPageForm Then
                            tsbDropReactantPg9.Visible = False
                            tsbDropReactantPg9.Enabled = False
                            tsbDropReactantPg9.Image = GetToolBarReactantButtonPic(7)
                        Else
                            tsbDropProductPg9.Visible = False
                            tsbDropProductPg9.Enabled = False
                            tsbDropProductPg9.Image = GetToolBarProductButtonPic(7)
                        End If
                End Select
            End If
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds the reactant page buttons each time the first reactant dropdown opens. The visible
    ''' entries then match ReactantPages.Count at that moment, not at the time pages were added or
    ''' closed.
    ''' </summary>
    Private Sub tsbDropReactantPg1_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbDropReactantPg1.DropDownOpening
        SetReactantProductMenuVisibility(FormType.ReactantPageForm)
    End Sub

    ''' <summary>
    ''' Does the same for product pages, so the product dropdown reflects ProductPages.Count
    ''' whenever it opens.
    ''' </summary>
    Private Sub tsbDropProductPg1_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbDropProductPg1.DropDownOpening
        SetReactantProductMenuVisibility(FormType.ProductPageForm)
    End Sub

    ''' <summary>
    ''' One handler serves reactant buttons 2 to 9. The clicked item's MergeIndex is read as the
    ''' page number and mapped to the zero-based ReactantPages index MenuIndex - 1.
    ''' </summary>
    Private Sub tsbDropReactantPgClickGen(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbDropReactantPg2.Click, tsbDropReactantPg3.Click, _
    tsbDropReactantPg4.Click, tsbDropReactantPg5.Click, tsbDropReactantPg6.Click, tsbDropReactantPg7.Click, tsbDropReactantPg8.Click, tsbDropReactantPg9.Click
        Dim ClickedMenuItem As System.Windows.Forms.ToolStripMenuItem
        Dim MenuIndex As Integer
        ClickedMenuItem = CType(sender, ToolStripMenuItem)
        MenuIndex = ClickedMenuItem.MergeIndex
        ' If the MergeIndex equals Count + 1, the click is on the slot just past the last page, so
        ' a new page is added. Example: with two pages, MergeIndex 3 gives 3 - 1 = 2 = Count, so a
        ' page is added. MergeIndex 2 instead restores and raises ReactantPages.Item(1).
        If ReactantPages.Count = MenuIndex - 1 Then
            'Add reactant page
            mnsViewAddReactantsPage_Click(sender, e)
        Else
            'Go to reactant page
            ReactantPages.Item(MenuIndex - 1).WindowState = FormWindowState.Normal
            ' The page is restored from minimized before BringToFront. Without this, a minimized
            ' page would be brought forward but would still appear only as an icon.
            ReactantPages.Item(MenuIndex - 1).BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' This is the product counterpart of the reactant click handler. MergeIndex - 1 is the
    ''' zero-based ProductPages index, and the same value equal to Count means "add a new product
    ''' page".
    ''' </summary>
    Private Sub tsbDropProductPgClickGen(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbDropProductPg2.Click, tsbDropProductPg3.Click, _
        tsbDropProductPg4.Click, tsbDropProductPg5.Click, tsbDropProductPg6.Click, tsbDropProductPg7.Click, tsbDropProductPg8.Click, tsbDropProductPg9.Click
        Dim ClickedMenuItem As System.Windows.Forms.ToolStripMenuItem
        Dim MenuIndex As Integer
        ClickedMenuItem = CType(sender, ToolStripMenuItem)
        MenuIndex = ClickedMenuItem.MergeIndex
        ' The new-page test only matches one past the last page. A MergeIndex further beyond Count
        ' falls into the else branch and indexes ProductPages directly.
        If ProductPages.Count = MenuIndex - 1 Then
            'Add product page
            mnsViewAddProductsPage_Click(sender, e)
        Else
            'Go to product page
            ProductPages.Item(MenuIndex - 1).WindowState = FormWindowState.Normal
            ProductPages.Item(MenuIndex - 1).BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Chooses between two adjacent images for reactant button MenuIndex + 2. The even slot is
    ''' (MenuIndex + 1) * 2 and the odd slot is one above it. The odd image is used only when
    ''' ReactionData.NoOfReactants reaches beyond that button's group of six.
    ''' </summary>
    Public Function GetToolBarReactantButtonPic(ByVal MenuIndex As Integer) As Image
        Dim PageNum As Integer
        ' With no reactants stored, every button gets its even image. Returning early also keeps
        ' the (0 - 1) \ 6 division below from being reached.
        If ReactionData.NoOfReactants = 0 Then
            GetToolBarReactantButtonPic = ilstReactantsPages.Images(((MenuIndex + 1) * 2))
            Exit Function
        Else
            ' Integer division counts whole groups of six below the reactant count. For example,
            ' 13 reactants give (13 - 1) \ 6 = 2. MenuIndex 0 and 1 then get odd images 3 and 5,
            ' while MenuIndex 2 gets even image 6. With 6 reactants PageNum is 0, so no button
            ' gets the odd image.
            PageNum = ((ReactionData.NoOfReactants - 1) \ 6)
            If MenuIndex <= PageNum - 1 Then
                GetToolBarReactantButtonPic = ilstReactantsPages.Images(((MenuIndex + 1) * 2) + 1)
                Exit Function
            Else
                GetToolBarReactantButtonPic = ilstReactantsPages.Images(((MenuIndex + 1) * 2))
                Exit Function
            End If
        End If
    End Function

    ''' <summary>
    ''' Mirrors the reactant picture rule using ReactionData.NoOfProducts and ilstProductsPages.
    ''' Both image lists must hold at least (7 + 1) * 2 + 1 = 17 images, because MenuIndex reaches 7
    ''' and the odd slot is 17 at that point.
    ''' </summary>
    Private Function GetToolBarProductButtonPic(ByVal MenuIndex As Integer) As Image
        Dim PageNum As Integer
        If ReactionData.NoOfProducts = 0 Then
            GetToolBarProductButtonPic = ilstProductsPages.Images((MenuIndex + 1) * 2)
            Exit Function
        Else
            ' Worked example: 7 products give (7 - 1) \ 6 = 1. Only MenuIndex 0 satisfies 0 <= 0,
            ' so button 2 gets odd image 3 and the rest get their even images.
            PageNum = ((ReactionData.NoOfProducts - 1) \ 6)
            If MenuIndex <= PageNum - 1 Then
                GetToolBarProductButtonPic = ilstProductsPages.Images(((MenuIndex + 1) * 2) + 1)
                Exit Function
            Else
                GetToolBarProductButtonPic = ilstProductsPages.Images((MenuIndex + 1) * 2)
                Exit Function
            End If
        End If
    End Function

    ''' <summary>
    ''' A diagnostic handler whose behaviour is picked by the local x. With x set to 20, the Case 20
    ''' branch is the one taken.
    ''' </summary>
    Private Sub cmdTest_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdTest.Click
        Dim x As Integer = 20
        Select Case x
            Case 1
                ' This branch reads Item(1), so it expects at least two reactant pages. It writes
                ' the same formula text into the first formula box of both pages.
                MessageBox.Show(ReactantPages.Count & vbCr & ReactantPages.Item(0).Text & vbCr & _
                                ReactantPages.Item(1).Text & vbCr & ReactantPages.Item(1).Parent.Name)
                ReactantPages.Item(1).stbEmpFormula1.Text = "C5H10NO2"
                ReactantPages.Item(0).stbEmpFormula1.Text = "C5H10NO2"
            Case 2
                MolControl.UseDefaultAAPairs = False
                MolControl.ShowAAForm()
            Case 3
                With ReactantPages.Item(0)
                    ' Passes the page's formula through MolControl and writes the result back to
                    ' the box. It then calls TextPasted over the whole text (start 0, full length)
                    ' and shows MolControl's molecular weight beside it.
                    MolControl.MolecularFormula = .stbEmpFormula1.Text
                    .stbEmpFormula1.Text = MolControl.MolecularFormula
                    Dim length As Integer = VB.Len(.stbEmpFormula1.Text)
                    Dim start As Integer = 0
                    .stbEmpFormula1.TextPasted(start, length)
                    .elbMWtRea1.Text = CStr(MolControl.MolecularWeight)
                End With
            Case 4
                System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                ' The wait cursor is set before PopulateForms_ClearText so the user sees the work
                ' in progress. Cursor.Current lasts only until the next message processing, so it
                ' is not reset here.
                PopulateForms_ClearText(False)
            Case 5
                Dim Msg As String
                ' Puts the live Reactants and Products counts side by side with ReactionData's
                ' counts to be saved, which shows where the two disagree.
                Msg = "Reactants: " & Reactants.Count & _
                      vbCrLf & "Products: " & Products.Count & _
                      vbCrLf & "Reactants To Save: " & ReactionData.NoOfReactants & _
                      vbCrLf & "Products To Save: " & ReactionData.NoOfProducts
                MessageBox.Show(Msg)
            Case 6
                ' The picture in GraphicStrForm.picStructure is converted by SaveStructureToDB,
                ' and the result is kept in GraphicByteBlob.
                GraphicByteBlob = SaveStructureToDB(GraphicStrForm.picStructure)
            Case 7
                Dim TestTextField As New TXTextControl.TextField
                ' FieldID serves both as the Reactants index and as the new field's ID, then it is
                ' incremented. Each run therefore inserts a field for the next reactant, named one
                ' higher because of the +1. A run fails once FieldID passes the last reactant.
                TestTextField.Text = Reactants.Item(FieldID).Name
                TestTextField.ID = FieldID
                TestTextField.Name = "Reactant " & CStr(FieldID + 1)
                FieldID += 1
                ExperimentalForm.txConExp.TextFields.Add(TestTextField)
            Case 8
                With ExperimentalForm
                    ' The spell checker is given the text control's window handle as a 32-bit
                    ' integer. HideSelection is kept False so the highlighted word stays visible
                    ' while the spell dialog has focus.
                    wspAxWSpell1.TextControlHWnd = .txConExp.Handle.ToInt32
                    .txConExp.HideSelection = False
                    wspAxWSpell1.Start()
                    .txConExp.HideSelection = False
                End With
            Case 9
                FieldSearchStart(True, False, "", ExperimentalForm.txConExp)
            Case 10
                With ExperimentalForm
                    If .txConExp.Images.Count > 0 Then
                        Dim DocImage As TXTextControl.Image
                        For Each DocImage In .txConExp.Images
                            ' Each embedded image is made sizeable and movable. It is also set to
                            ' be saved as data inside the document rather than kept as a file
                            ' reference.
                            With DocImage
                                .Sizeable = True
                                .Moveable = True
                                .SaveMode = TXTextControl.ImageSaveMode.SaveAsData
                            End With
                        Next
                    End If
                End With
            Case 11
                Dim WindowsDirectory As String
                ' GetWindowsDirectory fills a preallocated 256-character buffer and returns the
                ' number of characters written. Left then trims the padding, so the path holds
                ' only the directory name.
                WindowsDirectory = Space(256)
                Dim Length As Integer = GetWindowsDirectory(WindowsDirectory, Len(WindowsDirectory))
                WindowsDirectory = VB.Left(WindowsDirectory, Length)
                Dim IniFilePath As String = WindowsDirectory & "\galridex.ini"
            Case 12
                Dim ConPath As String
                ConPath = Application.StartupPath & "\GalridexConfiguration.xml"
                ' The configuration XML is read from the application's startup folder. The
                ' resulting settings table replaces ConfigHashTable for the rest of the program.
                Dim Reader As ReadConfigurationClass = New ReadConfigurationClass(ConPath, True, False)
                ConfigHashTable = Reader.ConfigurationSettingsHashTable
            Case 13
                Dim ConPath As String
                ConPath = Application.StartupPath & "\GalridexConfiguration.xml"
                ' Writes the current configuration back to the same XML path used when reading it,
                ' so a read followed by a write keeps a single file.
                WriteConfigurationToFile(ConPath, "")
            Case 14
                MessageBox.Show("MainForm Width " & MainForm.Width.ToString)
            Case 15

            Case 16
                Dim cmdSearch As String
                ' Builds a query over four Reactions columns. The user's text from txtTextToFind
                ' is appended unchanged as the entire WHERE condition, so it must already be a
                ' valid SQL condition.
                cmdSearch = "SELECT Reactions.[PrimaryKey]" & ", Reactions.[Reaction Name]" & _
                                ", Reactions.[Reaction No]" & ", Reactions.[Date] FROM Reactions" & _
                                " WHERE "
                cmdSearch = cmdSearch & txtTextToFind.Text
                FindRxnNameExperimentalSQL(cmdSearch, "", False, 0)

            Case 17
                Dim VbSSClass As New FENNODEX201.RegisterClass
                VbSSClass.RetailCopy = True
                VbSSClass.UsersName = "Sample User"
                VbSSClass.VersionLetters = "CA"
                VbSSClass.ApplicationCode = "CRA"
                VbSSClass.CustomerNumber = 1001
                VbSSClass.VerifyUnameSNo()
                MessageBox.Show(VbSSClass.SerialNumber)
            Case 18
                Dim VbSSClass As New FENNODEX201.RegisterClass
                Dim Month As String
                Dim Day As String
                Dim Year As String
                Dim DaysToRenew As String

                Month = InputBox("Input Month", "Month")
                Day = InputBox("Input Day", "Day")
                Year = InputBox("Input Year", "Year")
                DaysToRenew = InputBox("Input Nummber of Days", "Number of Days")
                VbSSClass.MonthPart = Month
                VbSSClass.DayPart = Day
                VbSSClass.YearPart = Year
                VbSSClass.DaysToRenew = DaysToRenew
                MessageBox.Show(VbSSClass.CalculateRenewString)
            Case 19
                Dim XEntry As DictionaryEntry
                Dim XString As String
                Dim DictEnumerator As System.Collections.IDictionaryEnumerator
                ' Lists every environment variable as "Key ... value:" lines. XString starts as
                ' Nothing, which VB concatenation treats as an empty string, so the first append
                ' works.
                DictEnumerator = Environment.GetEnvironmentVariables.GetEnumerator

                While DictEnumerator.MoveNext
                    XEntry = DictEnumerator.Current
                    XString = XString & "Key " & XEntry.Key.ToString & " value: " & XEntry.Value.ToString & vbCrLf
                End While
                MessageBox.Show(XString)
                MessageBox.Show(Environment.GetEnvironmentVariable("Temp").ToString)
            Case 20
                ' A separate ErrorMessageClass instance, created by the With block below, is the
                ' one that receives the message and is shown. The ErrMessage object only has its
                ' FormText set.
                Dim ErrMessage As New ErrorMessageClass
                ErrMessage.FormText = "xx"
                With New ErrorMessageClass
                    Dim msgTest As String
                    ' The message is built up by eleven appends of the same repeated sentence and
                    ' ends with "End", giving a very long text for the error form to display.
                    msgTest = "Test Error Message, A longer message. Test Error Message, A longer message. Test Error Message, A longer message. Test Error Message, A longer message. " & _
                                "Test Error Message, A longer message."
                    msgTest = msgTest & "Test Error Message, A longer message. Test Error Message, A longer message. Test Error Message, A longer message. Test Error Message, A longer message. " & _
                                "Test Error Message, A longer message."
                    msgTest = msgTest & "Test Error Message, A longer message. Test Error Message, A longer message. Test Error Message, A longer message. Test Error Message, A longer message. " & _
                                "Test Error Message, A longer message."
                    msgTest = msgTest & "Test Error Message, A longer message. Test Error Message, A longer message. Test Error Message, A longer message. Test Error Message, A longer message. " & _
                                "Test Error Message, A longer message."
                    msgTest = msgTest & "Test Error Message, A longer message. Test Error Message, A longer message. Test Error Message, A longer message. Test Error Message, A longer message. " & _
                                "Test Error Message, A longer message."
                    msgTest = msgTest & "Test Error Message, A longer message. Test Error Message, A longer message. Test Error Message, A longer message. Test Error Message, A longer message. " & _
                                "Test Error Message, A longer message."
                    msgTest = msgTest & "Test Error Message, A longer message. Test Error Message, A longer message. Test Error Message, A longer message. Test Error Message, A longer message. " & _
                                "Test Error Message, A longer message."
                    msgTest = msgTest & "Test Error Message, A longer message. Test Error Message, A longer message. Test Error Message, A longer message. Test Error Message, A longer message. " & _
                                "Test Error Message, A longer message."
                    msgTest = msgTest & "Test Error Message, A longer message. Test Error Message, A longer message. Test Error Message, A longer message. Test Error Message, A longer message. " & _
                                "Test Error Message, A longer message."
                    msgTest = msgTest & "Test Error Message, A longer message. Test Error Message, A longer message. Test Error Message, A longer message. Test Error Message, A longer message. " & _
                                "Test Error Message, A longer message."
                    msgTest = msgTest & "Test Error Message, A longer message. Test Error Message, A longer message. Test Error Message, A longer message. Test Error Message, A longer message. " & _
                                "Test Error Message, A longer message. End"
                    .ErrorMessage = msgTest
                    .FormText = "GALRIDEX Error Form Text"
                    .ShowDialogForm()
                End With
        End Select
    End Sub

    ''' <summary>
    ''' A second diagnostic handler selected by the local x; with x = 11 only the string-building
    ''' branch runs. The surrounding With MolControl lets the .Atom-style references below reach
    ''' MolControl.
    ''' </summary>
    Private Sub cmdTest2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdTest2.Click
        Dim x As Integer = 11
        With MolControl
            Select Case x
                Case 1
                    Dim msg1 As String
                    ' Shows five of MolControl's m_ values, one per line, each labelled with its
                    ' own short name.
                    msg1 = "bi " & MolControl.m_bi.ToString & vbCr & _
                            "cs " & MolControl.m_cs.ToString & vbCr & _
                            "si " & MolControl.m_si.ToString & vbCr & _
                            "yb " & MolControl.m_yb.ToString & vbCr & _
                            "ti " & MolControl.m_ti.ToString
                    MessageBox.Show(msg1)
                Case 2

                    ' Sets a formula and displays the formula and weight that MolControl reports
                    ' for it. It then lists each atom with its subscript and weight percent for i
                    ' from 0 to NoOfAtoms - 1.
                    MolControl.MolecularFormula = "c5h10no2"
                    MessageBox.Show(MolControl.MolecularFormula & vbCr & MolControl.MolecularWeight)
                    Dim AtomMsg As String = Nothing
                    Dim AtomString(30) As String
                    Dim AtomSubscript(30) As Integer
                    Dim AtomWtPercent(30) As Single
                    For i As Integer = 0 To MolControl.NoOfAtoms - 1
                        ' The arrays are cast from MolControl's properties on every pass,
                        ' replacing the 31-slot arrays declared above. Index i must therefore stay
                        ' within what MolControl returns.
                        AtomString = CType(.Atom, String())
                        AtomSubscript = CType(.AtomSubscript, Integer())
                        AtomWtPercent = CType(.AtomWtPercent, Single())
                        AtomMsg = AtomMsg & AtomString(i) & AtomSubscript(i) & "  Wt% " & AtomWtPercent(i) & vbCr
                    Next i
                    MessageBox.Show(AtomMsg)
                Case 3
                    Cursor.Current = Cursors.Default
                Case 4
                    ' Loads the stored experimental text into the editor as RTF. DoEvents then
                    ' lets the control process pending messages and repaint before the handler
                    ' returns.
                    ExperimentalForm.txConExp.Load(ReactionData.ExperimentalRTF, TXTextControl.StringStreamType.RichTextFormat)
                    Application.DoEvents()
                Case 5
                    Dim TextFields As TXTextControl.TextFieldCollection
                    ExperimentalForm.txConExp.TextFields.GetItem(0)
                Case 6
                    Dim TestHashTable As New Hashtable
                    Dim TestEntry As DictionaryEntry
                    Dim TestChildEntry As DictionaryEntry
                    Dim testEnumerator As System.Collections.IDictionaryEnumerator
                    Dim EntryEnumerator As System.Collections.IDictionaryEnumerator
                    ' TestHashTable refers to the same table as ConfigHashTable. Each value is
                    ' expected to be a nested Hashtable, and the cast on the inner loop throws if
                    ' one is not.
                    TestHashTable = ConfigHashTable
                    ' The file path is relative, so TestFile.txt is written to the process's
                    ' current directory. Each section key goes on its own line, followed by its
                    ' "key, value" pairs.
                    Dim TestFileWriter As New StreamWriter("TestFile.txt")
                    testEnumerator = TestHashTable.GetEnumerator
                    While testEnumerator.MoveNext
                        TestEntry = CType(testEnumerator.Current, DictionaryEntry)
                        TestFileWriter.WriteLine(CStr(TestEntry.Key))
                        EntryEnumerator = CType(TestEntry.Value, Hashtable).GetEnumerator
                        While EntryEnumerator.MoveNext
                            TestChildEntry = CType(EntryEnumerator.Current, DictionaryEntry)
                            TestFileWriter.WriteLine(CStr(TestChildEntry.Key) & ", " & CStr(TestChildEntry.Value))
                        End While
                    End While
                    TestFileWriter.Close()
                Case 7
                    Dim cdbPath As String = Application.StartupPath + "\Devnb2_1.cdb"
                    ' Builds the configuration object from the settings table and the .cdb file
                    ' beside the executable. The main form's position and size are then applied
                    ' from the AppTop, AppLeft, AppWidth and AppHeight values it exposes.
                    With CType(New SetConfigurationClass(ConfigHashTable, cdbPath), SetConfigurationClass)
                        Me.Top = .AppTop
                        Me.Left = .AppLeft
                        Me.Width = .AppWidth
                        Me.Height = .AppHeight
                    End With
                Case 8
                    ' WasMinimizedCol is read at Item(1) and cast to WasMinimizedClass to show
                    ' whether that page was minimized.
                    MessageBox.Show("WasMinimized: " & CType(ReactantPages.WasMinimizedCol.Item(1), WasMinimizedClass).WasMinimized)
                Case 9
                    MessageBox.Show("Experimental Form Width " & ExperimentalForm.Width.ToString)

                Case 10
                    ' Shows the database open dialog. A chosen file name is kept only when the
                    ' user presses OK; otherwise it stays empty.
                    CommonFileDialogSettings(dlgOpenDatabase, FileOpenSaveType.DatabaseFiles)
                    Dim AFileDialog As System.Windows.Forms.DialogResult = dlgOpenDatabase.ShowDialog()
                    Dim txtOpenFileName As String = ""
                    If AFileDialog = Windows.Forms.DialogResult.OK Then
                        txtOpenFileName = dlgOpenDatabase.FileName
                    End If
                    Dim TempDataSet1 As New dsMatListImport
                    ' Turning off constraints on the new dataset is guarded. On failure the user
                    ' is told the current database cannot be opened,
                    ' ReactionData.CannotOpenDatabase is set, and the handler exits before
                    ' constraints are re-enabled.
                    Try
                        TempDataSet1.EnforceConstraints = False
                    Catch ex As Exception
                        Dim Msg As String = "Cannot open File: " & ReactionData.CurrentDatabaseName & _
                     ". This file is either not a GALRIDEX database file, or it has been corrupted."
                        MessageBox.Show(Msg, "File Open Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        ReactionData.CannotOpenDatabase = True
                        Exit Sub
                    End Try
                    TempDataSet1.EnforceConstraints = True

                Case 11
                    Dim TestStringBuilder As New StringBuilder
                    Dim teststring As String = "riri \par snsn"
                    ' Each "\par" in the sample text becomes three "\par" marks followed by a
                    ' space.
                    teststring = teststring.Replace("\par", "\par\par\par ")
                    teststring = teststring & "New String Add"
                    ' The handler appends a fixed phrase to the existing RTFString through a
                    ' StringBuilder and stores the longer text back into RTFString.
                    TestStringBuilder.Append(RTFString)
                    TestStringBuilder.Append("Added by String Builder")
                    RTFString = TestStringBuilder.ToString
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Runs when the preview dialog's Printing event fires. The print dialog is shown whatever the
    ''' user picks, then the TMG preview is invalidated so it redraws before the message appears.
    ''' </summary>
    Private Sub PrintPreviewDialog1_Printing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles PrintPreviewDialog1.Printing
        dlgPrintDialog.ShowDialog()
        dlgTMGPrintPreview.PrintPreviewControl.InvalidatePreview()
        MessageBox.Show("Printing")
    End Sub

    Private Sub cmdTest3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdTest3.Click
        Dim cmdTestString As String
        Dim cmdTestString1 As String
        Dim cmdTestString2 As String
        ' Reads fixed rows (index 5 of Reactions and index 9 of Materials_List). If either table
        ' has fewer rows, the indexing throws, and the Catch shows the message as an update error.
        Try
            cmdTestString = CStr(DataSetSQL_Reactions.Reactions.Rows(5).Item("Reaction Name"))
            cmdTestString1 = CStr(DataSetSQL_Reactions.Reactions.Rows(5).Item("PrimaryKey"))
            cmdTestString2 = CStr(DataSetSQL_Reactions.Reactions.Rows(5).Item("Input Grams"))
            cmdTestString = CStr(DataSetSQL_MaterialsList.Materials_List.Rows(9).Item("Reactant Name"))
            cmdTestString1 = CStr(DataSetSQL_MaterialsList.Materials_List.Rows(9).Item("PrimaryKey"))
            ' Density may be a database null, so it is converted only when present. CStr on DBNull
            ' would throw.
            If Not IsDBNull(DataSetSQL_MaterialsList.Materials_List.Rows(9).Item("Density")) Then
                cmdTestString2 = CStr(DataSetSQL_MaterialsList.Materials_List.Rows(9).Item("Density"))
            End If
            ' The row's Density is changed to "1.11", and Update then writes the changed rows of
            ' the materials dataset back to the database through its table adapter.
            DataSetSQL_MaterialsList.Materials_List.Rows(9).Item("Density") = CStr("1.11")
            DataTableAdapterSQL_MaterialsList.Update(DataSetSQL_MaterialsList)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Update Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub mnsToolsSaveFindSearchList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsToolsSaveFindSearchList.Click
        ' Saves the current reaction-number list with its general description so the read handler
        ' can load it again later.
        WriteSearchListToFile(ReactionReactionNoArray, FindSearchListGeneralDescription)
    End Sub

    Private Sub mnsToolsReadFindSearchList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsToolsReadFindSearchList.Click

        ' List number 0 is chosen before SetUpReadList, because that method reads and writes
        ' whichever list SetFindListNumber names.
        SetFindListNumber = 0
        FindListNavClicked = FindListType.List0
        SetUpReadList()
        ' The description is taken only after the list has been read, so it belongs to the file
        ' just loaded. It is then shown on the main form's label.
        FindSearchListGeneralDescription = DescriptionGeneral
        MainForm.lblzFind_SearchListDescrition.Text = FindSearchListGeneralDescription
        ' The record index is reset to 1 and the Find First button is clicked in code, so the main
        ' form jumps to the first record of the loaded list.
        FindRecordIndex = 1
        MainForm.cmdFindFirst.PerformClick()
        ReadListFromFile = True
    End Sub

    ''' <summary>
    ''' By default it reads list SetFindListNumber from file, clears the main form's find-number
    ''' field, and writes those numbers to the database. A True TransferList skips the file read and
    ''' writes whatever list data is already loaded.
    ''' </summary>
    Public Sub SetUpReadList(Optional ByVal TransferList As Boolean = False)
        If TransferList = False Then ReadSearchListFromFile(SetFindListNumber)
        SetFindListsQueries = False
        ' Read numbers
        Dim LoadDataForm As New OpeningDataBase
        ' The progress form is shown and refreshed at once so it paints before the blocking
        ' database write starts. It is closed only after WriteSearchListNumbersFromFileToDB
        ' returns.
        LoadDataForm.FormText = "Reading List File - Please Wait"
        LoadDataForm.Show()
        LoadDataForm.Refresh()
        MainForm.ClearFindNoFieldSQL()
        WriteSearchListNumbersFromFileToDB(SetFindListNumber)
        LoadDataForm.Close()
    End Sub

    Private Sub mnsDataConShowRecordList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsDataConShowRecordList.Click
        ' The records list is shown modelessly. It is bound directly to the live
        ' DataSetSQL_Reactions dataset under the title "All Records".
        Dim ShowRecordList As New RecordsList
        ShowRecordList.DataSourceName = "All Records"
        ShowRecordList.SourceDataset = DataSetSQL_Reactions
        ShowRecordList.Show()
    End Sub

End Class
