Imports Galridex

' 008's experimental page, symbols, spelling, picture pages, clipboard copies, clearing and the Edit menu.
' Each test opens its own database through File > Open Database and adds a record to it.
Public Class ExperimentalJobsTests

    ' First of the class by name, so no picture page's copy has yet put a bitmap on the clipboard in this process (after
    ' one, Mono's clipboard takes a bare bitmap too).
    <Fact>
    Public Sub AfterEditCopyGraphic_TheReactionPagePastesTheRecordsGraphic()
        Dim W As mdiOpeningForm = MainWindow()
        OpenDatabase("ExpCopyGraphic") : AddRecord("ExpCopyGraphic")
        ' A 25 by 35 bitmap is saved as BMP bytes and written with SQL, so the picture reaches the
        ' record without any page pasting it.
        Using Graphic As New Bitmap(25, 35), Stream As New MemoryStream()
            Graphic.Save(Stream, Imaging.ImageFormat.Bmp)
            ' The UPDATE has no WHERE clause, so every row of Reactions gets these bytes,
            ' including the record just added.
            Sql("ExpCopyGraphic", "UPDATE Reactions SET Graphic_Picture = @p0", Stream.ToArray())
        End Using
        ' Opening the database again makes the program load the record from the table, so the
        ' pages start from the stored picture.
        OpenDatabase("ExpCopyGraphic")
        OnUiThread(Sub()
                       ' With the clipboard emptied, the reaction page's paste can only find what
                       ' Copy Graphic puts there; a size of 25 by 35 then shows it came from the
                       ' record.
                       Clipboard.Clear()
                       W.mnsEditCopyGraphic.PerformClick()
                       W.mnsViewReaction.PerformClick()
                       GraphicStrForm.mnsEditPastePicture.PerformClick()
                       Assert.Equal(New Size(25, 35), GraphicStrForm.picStructure.Image.Size)
                   End Sub)
    End Sub

    <Fact>
    Public Sub ExperimentalPage_TextAndLiveFieldsAreSavedWithTheRecordAndShownAgain()
        Dim W As mdiOpeningForm = MainWindow()
        OpenDatabase("ExpPage") : AddRecord("ExpPage")
        ' Answering runs the action with the listed answers for the dialogs it opens; the one
        ' prompt here, Update Database, is answered Yes so the write-up is stored.
        Answering(Sub()
                      W.etbSubject.Text = "Aldol condensation"
                      W.mnsViewExperimental.PerformClick()
                      ExperimentalForm.txConExp.Focus()
                      ' Selection.Text inserts at the caret, so the typed text comes before the
                      ' Subject field inserted next, which takes the value set in the Subject box.
                      ExperimentalForm.txConExp.Selection.Text = "Stirred overnight: "
                      ExperimentalForm.mnsInsertSubject.PerformClick()
                      W.cmdUpdate_Click(Nothing, EventArgs.Empty)
                  End Sub, MessageAnswer("Update Database", "Yes"))
        ' Reopening reloads the record, so the checks below read the saved write-up and not text
        ' left in the control.
        OpenDatabase("ExpPage")
        OnUiThread(Sub()
                       W.mnsViewExperimental.PerformClick()
                       Assert.True(ExperimentalForm.Visible AndAlso ExperimentalForm.MdiParent Is W)
                       ' TrimEnd ignores trailing whitespace the control keeps at the end of its
                       ' text.
                       Assert.Equal("Stirred overnight: Aldol condensation", ExperimentalForm.txConExp.Text.TrimEnd())
                       ' Single fails unless exactly one field came back, so the Subject field
                       ' must survive the save as a live field and not as plain text; any & in its
                       ' name is dropped before the compare.
                       Assert.Equal("Subject", ExperimentalForm.txConExp.TextFields.Cast(Of TXTextControl.TextField)().Single().Name.Replace("&", ""))
                   End Sub)
    End Sub

    <Fact>
    Public Sub ViewExperimental_MakesItTheActivePageWithItsInsertItems_AlsoAfterTheSubjectBox()
        Dim W As mdiOpeningForm = MainWindow()
        OpenDatabase("ExpActive") : AddRecord("ExpActive")
        OnUiThread(Sub()
                       ' The reaction page is shown first, so the experimental page has to take
                       ' over from another active child and not just be the first one shown.
                       W.mnsViewReaction.PerformClick()
                       W.mnsViewExperimental.PerformClick()
                       Assert.Same(ExperimentalForm, W.ActiveMdiChild)
                       ' The one View click must both put the caret in the write-up and enable the
                       ' Insert menu.
                       Assert.True(ExperimentalForm.txConExp.Focused AndAlso W.mnsInsert.Enabled)
                       ' Focus goes to the Subject box and back into the write-up, and the Insert
                       ' Subject item must still be offered after that round trip.
                       W.etbSubject.Focus()
                       ExperimentalForm.txConExp.Focus() ' straight from the Subject box into the write-up
                       Assert.True(ExperimentalForm.mnsInsertSubject.Available)
                   End Sub)
    End Sub

    <Fact>
    Public Sub InsertedFields_FollowTheRecord_OrGoInAsTextWithFieldsAsText()
        Dim W As mdiOpeningForm = MainWindow()
        OpenDatabase("ExpFields") : AddRecord("ExpFields")
        OnUiThread(Sub()
                       ' The project number is typed while its box has focus, before the field
                       ' holding it is inserted.
                       W.etbProjectNumber.Focus()
                       W.etbProjectNumber.Text = "P-7"
                       W.mnsViewExperimental.PerformClick()
                       ExperimentalForm.txConExp.Focus()
                       ' The field first takes P-7; the box is then changed to P-8 without
                       ' touching the write-up.
                       ExperimentalForm.mnsInsertProjectNumber.PerformClick()
                       W.etbProjectNumber.Focus()
                       W.etbProjectNumber.Text = "P-8"
                       ExperimentalForm.txConExp.Focus()
                       ' Update Fields rewrites the field from the current box, so the page shows
                       ' P-8, and ReactionData.Experimental matching it shows the page's text
                       ' reached the record data.
                       ExperimentalForm.mnsInsertUpdateFields.PerformClick()
                       Assert.Equal("P-8", ExperimentalForm.txConExp.Text.Trim())
                       Assert.Equal("P-8", ReactionData.Experimental.Trim())

                       ' Switching Fields As Text on makes the next Project Number insert plain
                       ' text; it is switched off again straight after.
                       ExperimentalForm.mnsInsertFieldsAsText.PerformClick()
                       Assert.True(ReactionData.FieldsAsText)
                       ExperimentalForm.txConExp.Selection.Text = " / "
                       ExperimentalForm.mnsInsertProjectNumber.PerformClick()
                       ExperimentalForm.mnsInsertFieldsAsText.PerformClick()
                       Assert.Equal("P-8 / P-8", ExperimentalForm.txConExp.Text.Trim())
                       ' Both halves read P-8 but only the first is a field, so a count of one
                       ' shows the second insert went in as text.
                       Assert.Equal(1, ExperimentalForm.txConExp.TextFields.Count)
                   End Sub)
    End Sub

    <Fact>
    Public Sub WriteUp_CtrlCCtrlVCopyAndPasteSymbols_EditMenuSelectAllAndCut()
        Dim W As mdiOpeningForm = MainWindow()
        OpenDatabase("ExpKeys") : AddRecord("ExpKeys")
        OnUiThread(Sub()
                       W.mnsViewExperimental.PerformClick()
                       Dim Box As TXTextControl.TextControl = ExperimentalForm.txConExp
                       ' Dried β. is eight characters, so Select(0, 8) takes all of it; the β
                       ' checks that a non-ASCII symbol survives the clipboard round trip.
                       Box.Selection.Text = "Dried β."
                       Box.Select(0, 8)
                       ' Press goes through the key handling and not the menu, so the write-up box
                       ' itself must catch Ctrl+C and Ctrl+V.
                       Press(Box, Keys.Control Or Keys.C)
                       ' A zero-length selection at 8 puts the caret at the end, so the paste
                       ' appends a second copy.
                       Box.Select(8, 0)
                       Press(Box, Keys.Control Or Keys.V)
                       Assert.Equal("Dried β.Dried β.", Box.Text.TrimEnd())
                       ' Select All and Cut come from the main window's Edit menu but must act on
                       ' the write-up: it ends empty and the clipboard holds both copies.
                       W.mnsSelectAll.PerformClick()
                       W.mnsEditCut.PerformClick()
                       Assert.Equal("", Box.Text.Trim())
                       Assert.Equal("Dried β.Dried β.", Clipboard.GetText().TrimEnd())
                   End Sub)
    End Sub

    <Fact>
    Public Sub PicturePages_CtrlCOnTheGraphicPage_CtrlVOnTheReactionPage()
        Dim W As mdiOpeningForm = MainWindow()
        OpenDatabase("ExpPicKeys") : AddRecord("ExpPicKeys")
        OnUiThread(Sub()
                       ' The picture page first gets a 25 by 35 bitmap by pasting; the True
                       ' argument keeps the data on the clipboard after the process exits.
                       W.mnsViewGraphic.PerformClick()
                       Clipboard.SetDataObject(New DataObject(New Bitmap(25, 35)), True)
                       GraphicPicForm.mnsEditPastePicture.PerformClick()
                       ' Clearing the clipboard means the reaction page can only paste what Ctrl+C
                       ' on the picture box copied.
                       Clipboard.Clear()
                       Press(GraphicPicForm.picStructure, Keys.Control Or Keys.C)
                       W.mnsViewReaction.PerformClick()
                       ' The same 25 by 35 size on the reaction page shows the bitmap went from
                       ' one picture page to the other by keys alone.
                       Press(GraphicStrForm.picStructure, Keys.Control Or Keys.V)
                       Assert.Equal(New Size(25, 35), GraphicStrForm.picStructure.Image.Size)
                   End Sub)
    End Sub

    <Fact>
    Public Sub ViewReaction_AfterASecondDatabaseIsOpened_ShowsThePictureItems()
        Dim W As mdiOpeningForm = MainWindow()
        ' Each call makes and opens a database with a new record; only the pages of the second
        ' should remain.
        OpenNewRecord("ExpMenusFirst")
        OpenNewRecord("ExpMenusSecond") ' closes the pages of the first, the product page active
        OnUiThread(Sub()
                       W.mnsViewReaction.PerformClick()
                       ' The reaction page's Copy Picture item must be back in the main Edit menu
                       ' once that page is shown after the switch.
                       Assert.True(W.mnsEdit.DropDownItems.Contains(GraphicStrForm.mnsEditCopyPicture))
                   End Sub)
    End Sub

    <Fact>
    Public Sub ExperimentalMenus_FindReplaceAndFieldsHelp()
        Dim W As mdiOpeningForm = MainWindow()
        OpenDatabase("ExpMenus") : AddRecord("ExpMenus")
        Dim HelpText As String = Nothing
        ' The answers match the prompts in the order they come: Find gets heat, Replace gets Warm,
        ' and the Fields Help dialog is closed once its label text is kept.
        Answering(Sub()
                      W.mnsViewExperimental.PerformClick()
                      ExperimentalForm.txConExp.Focus()
                      ExperimentalForm.txConExp.Selection.Text = "Heat, then heat again."
                      ExperimentalForm.mnsEditFind.PerformClick()
                      ' The search ignores case: heat matches Heat at index 0, so the selection
                      ' starts at 0 with length 4.
                      Assert.Equal(0, ExperimentalForm.txConExp.SelectionStart)
                      Assert.Equal(4, ExperimentalForm.txConExp.SelectionLength)
                      ExperimentalForm.mnsEditReplace.PerformClick()
                      ' Both Heat and heat become Warm, and the program reports 2 replaced, which
                      ' is checked in Messages after Answering returns.
                      Assert.Equal("Warm, then Warm again.", ExperimentalForm.txConExp.Text.TrimEnd())
                      ' Record returns True, so the answer's AndAlso chain reports the Fields Help
                      ' dialog handled while storing its label text in HelpText.
                      ExperimentalForm.mnsInsertFieldsHelp.PerformClick()
                  End Sub,
                  InputAnswer("Find what:", "heat"), InputAnswer("Replace with:", "Warm"),
                  Function(Dialog) Dialog.Name = "FieldsHelp" AndAlso ClickLater(Dialog, "cmdClose") AndAlso Record(HelpText, Dialog.Controls("lblFieldsHelpDiscription").Text))
        Assert.Contains("2 replaced.", Messages)
        Assert.Contains("[sub], [subject]", HelpText)
    End Sub

    <Fact>
    Public Sub InsertSymbol_TypesItIntoThePageBeingEdited()
        Dim W As mdiOpeningForm = MainWindow()
        OpenDatabase("ExpSymbol") : AddRecord("ExpSymbol")
        OnUiThread(Sub()
                       W.mnsViewExperimental.PerformClick()
                       ExperimentalForm.txConExp.Focus()
                       ExperimentalForm.txConExp.Selection.Text = "20 "
                       ' Symbol items write into the page being edited; the expected text is built
                       ' from the menu captions, so each item inserts its own caption.
                       W.mnsInsertMiscDegrees.PerformClick()
                       W.mnsInsertGreekAlpha.PerformClick()
                       ' Settle pumps the message loop so any insert queued by the menu clicks
                       ' lands before the text is read.
                       Settle()
                       Assert.Equal("20 " & W.mnsInsertMiscDegrees.Text & W.mnsInsertGreekAlpha.Text, ExperimentalForm.txConExp.Text.TrimEnd())
                       ' No trimming here: ReactionData.Experimental must equal the control's
                       ' whole text, trailing characters included.
                       Assert.Equal(ExperimentalForm.txConExp.Text, ReactionData.Experimental)
                   End Sub)
    End Sub

    <Fact>
    Public Sub InsertedSymbols_AreSavedWithTheWriteUpAndShownAgain()
        Dim W As mdiOpeningForm = MainWindow()
        OpenDatabase("ExpSymbolSaved") : AddRecord("ExpSymbolSaved")
        ' The expected symbols are read from the captions before any click; they are the same text
        ' the items insert.
        Dim Symbols As String = W.mnsInsertMiscDegrees.Text & W.mnsInsertGreekBeta.Text & W.mnsInsertMathLessThenEqual.Text
        Answering(Sub()
                      W.mnsViewExperimental.PerformClick()
                      ' There is no Focus call before typing, so the text and symbols must reach
                      ' the page the View click just made active.
                      ExperimentalForm.txConExp.Selection.Text = "T=25"
                      W.mnsInsertMiscDegrees.PerformClick()
                      W.mnsInsertGreekBeta.PerformClick()
                      W.mnsInsertMathLessThenEqual.PerformClick()
                      Settle()
                      W.cmdUpdate_Click(Nothing, EventArgs.Empty)
                  End Sub, MessageAnswer("Update Database", "Yes"))
        ' Reopening loads the saved write-up, so the symbols are checked after a round trip
        ' through the database.
        OpenDatabase("ExpSymbolSaved")
        OnUiThread(Sub()
                       W.mnsViewExperimental.PerformClick()
                       Assert.Equal("T=25" & Symbols, ExperimentalForm.txConExp.Text.TrimEnd())
                   End Sub)
    End Sub

    <Fact>
    Public Sub SpellCheck_OffersTheUnknownWordAndChangesIt()
        Dim W As mdiOpeningForm = MainWindow()
        OpenDatabase("ExpSpell") : AddRecord("ExpSpell")
        Dim Offered As String = Nothing
        Answering(Sub()
                      W.mnsViewExperimental.PerformClick()
                      ExperimentalForm.txConExp.Focus()
                      ExperimentalForm.txConExp.Selection.Text = "The reaktion was stirred."
                      ' The check stops on reaktion; the answer keeps the first label's text, puts
                      ' the replacement in the first text box and clicks Change after the answer
                      ' returns.
                      ExperimentalForm.mnsSpellCheckExperimental.PerformClick()
                  End Sub, FormAnswer("Check Spelling", Sub(Dialog)
                                                            Offered = Dialog.Controls.OfType(Of Label)().First().Text
                                                            Dialog.Controls.OfType(Of TextBox)().First().Text = "reaction"
                                                            ClickLater(Dialog, "Change")
                                                        End Sub))
        Assert.Equal("Not in dictionary: reaktion", Offered)
        ' The correction must reach ReactionData.Experimental, not only the control.
        OnUiThread(Sub() Assert.Equal("The reaction was stirred.", ReactionData.Experimental.TrimEnd()))
    End Sub

    <Fact>
    Public Sub SpellCheckOptions_AreKeptInTheConfiguration()
        Dim W As mdiOpeningForm = MainWindow()
        ' Finally turns Catch Doubled Words back on in both the spelling control and the
        ' configuration, so the change does not outlast this test even when an assertion fails.
        Try
            Answering(Sub() W.mnsSpellCheckOptions.PerformClick(),
                      FormAnswer("Spelling Options", Sub(Dialog)
                                                         ' Single throws unless exactly one check box carries
                                                         ' that caption.
                                                         Dialog.Controls.OfType(Of CheckBox)().Single(Function(c) c.Text = "Catch Doubled Words").Checked = False
                                                         ClickLater(Dialog, "OK")
                                                     End Sub))
            OnUiThread(Sub()
                           ' OK must copy the box into both the spelling control and
                           ' ConfigurationValuesToSave.
                           Assert.False(W.wspAxWSpell1.CatchDoubledWords)
                           Assert.False(ConfigurationValuesToSave.CatchDoubledWords)
                       End Sub)
        Finally
            OnUiThread(Sub()
                           W.wspAxWSpell1.CatchDoubledWords = True
                           ConfigurationValuesToSave.CatchDoubledWords = True
                       End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub SpellCheckDictionaries_AddedWordIsNoLongerOffered()
        Dim W As mdiOpeningForm = MainWindow()
        Dim UserWords As String = AxWSPELLLib.AxWSpell.UserDictionaryFile
        ' The user dictionary's text is kept, or Nothing when the file is absent, so the added
        ' word can be undone afterwards.
        Dim Before As String = If(File.Exists(UserWords), File.ReadAllText(UserWords), Nothing)
        Try
            Dim Offered As Boolean = False
            Answering(Sub()
                          W.mnsSpellCheckDictionaries.PerformClick()
                          ' A separate TextBox holding only the new word is handed to the checker
                          ' by its window handle, so the check runs on that word alone.
                          Dim Box As New TextBox With {.Text = "Galridexol"}
                          W.wspAxWSpell1.TextControlHWnd = Box.Handle.ToInt32()
                          W.wspAxWSpell1.Start()
                      End Sub, FormAnswer("User Dictionary", Sub(Dialog)
                                                                 Dialog.Controls.OfType(Of TextBox)().First().Text = "Galridexol"
                                                                 ' Add is clicked at once and Close only after the
                                                                 ' answer returns; if the word was added, Check
                                                                 ' Spelling never shows and Offered stays False.
                                                                 ClickButton(Dialog, "Add")
                                                                 ClickLater(Dialog, "Close")
                                                             End Sub),
                      FormAnswer("Check Spelling", Sub(Dialog)
                                                       Offered = True
                                                       ClickLater(Dialog, "Cancel")
                                                   End Sub))
            Assert.False(Offered)
        Finally
            ' A file that did not exist before is deleted; otherwise its old text is written back.
            If Before Is Nothing Then File.Delete(UserWords) Else File.WriteAllText(UserWords, Before)
        End Try
    End Sub

    <Fact>
    Public Sub ReactionGraphic_PastedPictureIsSavedWithTheRecordAndShownAgain()
        Dim W As mdiOpeningForm = MainWindow()
        OpenDatabase("ExpScheme") : AddRecord("ExpScheme")
        Answering(Sub()
                      W.mnsViewReaction.PerformClick()
                      ' A 40 by 30 bitmap, a size no other picture in these tests uses, marks this
                      ' paste through the reopen.
                      Clipboard.SetDataObject(New DataObject(New Bitmap(40, 30)), True)
                      GraphicStrForm.mnsEditPastePicture.PerformClick()
                      W.cmdUpdate_Click(Nothing, EventArgs.Empty)
                  End Sub, MessageAnswer("Update Database", "Yes"))
        ' After reopening, the picture must come back from the saved record at the same size.
        OpenDatabase("ExpScheme")
        OnUiThread(Sub()
                       W.mnsViewReaction.PerformClick()
                       Assert.Equal(New Size(40, 30), GraphicStrForm.picStructure.Image.Size)
                       ' Cut empties the picture box, clears GraphicByteBlob and leaves a bitmap
                       ' of the same size on the clipboard.
                       GraphicStrForm.mnsEditCutPicture.PerformClick()
                       Assert.Null(GraphicStrForm.picStructure.Image)
                       Assert.Null(GraphicByteBlob)
                       Assert.Equal(New Size(40, 30), CType(Clipboard.GetDataObject().GetData(GetType(Bitmap)), Bitmap).Size)
                   End Sub)
    End Sub

    <Fact>
    Public Sub PicturePage_PastedPictureIsSavedWithTheRecordAndDeleteClearsIt()
        Dim W As mdiOpeningForm = MainWindow()
        OpenDatabase("ExpPicture") : AddRecord("ExpPicture")
        Answering(Sub()
                      W.mnsViewGraphic.PerformClick()
                      Clipboard.SetDataObject(New DataObject(New Bitmap(25, 35)), True)
                      GraphicPicForm.mnsEditPastePicture.PerformClick()
                      W.cmdUpdate_Click(Nothing, EventArgs.Empty)
                  End Sub, MessageAnswer("Update Database", "Yes"))
        OpenDatabase("ExpPicture")
        OnUiThread(Sub()
                       W.mnsViewGraphic.PerformClick()
                       Assert.Equal(New Size(25, 35), GraphicPicForm.picStructure.Image.Size)
                       ' Delete empties the box and clears GraphicPicByteBlob; unlike Cut, the
                       ' clipboard is not checked.
                       GraphicPicForm.mnsEditDeletePicture.PerformClick()
                       Assert.Null(GraphicPicForm.picStructure.Image)
                       Assert.Null(GraphicPicByteBlob)
                   End Sub)
    End Sub

    <Fact>
    Public Sub CopyRecordParts_PutThemOnTheClipboard_AndProductPastesIntoSubject()
        Dim W As mdiOpeningForm = MainWindow()
        OpenDatabase("ExpCopy") : AddRecord("ExpCopy")
        Answering(Sub()
                      ' The record gets one product named Aspirin, a write-up and a reaction
                      ' picture, so each copy command has something to put on the clipboard.
                      W.mnsViewAddProductsPage.PerformClick()
                      ProductPages.Item(0).etbName1.Text = "Aspirin"
                      W.mnsViewExperimental.PerformClick()
                      ExperimentalForm.txConExp.Focus()
                      ExperimentalForm.txConExp.Selection.Text = "Filtered and dried."
                      W.mnsViewReaction.PerformClick()
                      Clipboard.SetDataObject(New DataObject(New Bitmap(20, 10)), True)
                      GraphicStrForm.mnsEditPastePicture.PerformClick()

                      ' Each command overwrites the clipboard, so every check reads what the
                      ' command just before it put there.
                      W.mnsEditCopyExperimentalText.PerformClick()
                      Assert.Contains("Filtered and dried.", Clipboard.GetText())
                      W.mnsEditCopyExperimentalTextAndGraphics.PerformClick()
                      Assert.Contains("Filtered and dried.", Clipboard.GetText())
                      W.mnsEditCopyAllProsSimple.PerformClick()
                      Assert.Contains("Aspirin", Clipboard.GetText())
                      W.mnsEditCopyAllPros.PerformClick()
                      Assert.StartsWith("Products" & vbTab & "MW", Clipboard.GetText())     ' the formatted table (rows need a formula)
                      W.mnsEditCopyReaction.PerformClick()
                      ' Copy Reaction puts the 20 by 10 bitmap pasted above on the clipboard as a
                      ' Bitmap.
                      Assert.Equal(New Size(20, 10), CType(Clipboard.GetDataObject().GetData(GetType(Bitmap)), Bitmap).Size)

                      W.etbSubject.Text = ""
                      ' Paste Product in Subject asks for a product number; answering 1 gives the
                      ' first product's name, Aspirin.
                      W.mnsEditPasteProdInSubject.PerformClick()
                      Assert.Equal("Aspirin", W.etbSubject.Text)
                  End Sub, InputAnswer("Which Product#?", "1"))
        ' Before product 3 is asked for, a second name is put on the product page and the record
        ' saved; this prompt's caption ends in a question mark.
        Answering(Sub()
                      Row(ProductPages.Item(0).etbName2, "Phenol")
                      W.cmdUpdate.PerformClick()
                  End Sub, MessageAnswer("Update Database?", "Yes"))
        Answering(Sub() W.mnsEditPasteProdInSubject.PerformClick(), InputAnswer("Which Product#?", "3"))
        OnUiThread(Sub() Assert.Equal("Aspirin", W.etbSubject.Text)) ' no product 3: nothing pasted
    End Sub

    <Fact>
    Public Sub ClearAllPages_EmptiesEveryPage_AndClearAllDataStartsANewRecord()
        Dim W As mdiOpeningForm = MainWindow()
        OpenDatabase("ExpClear") : AddRecord("ExpClear")
        OnUiThread(Sub()
                       W.mnsViewAddProductsPage.PerformClick()
                       ProductPages.Item(0).etbName1.Text = "Aspirin"
                       W.mnsViewExperimental.PerformClick()
                       ExperimentalForm.txConExp.Focus()
                       ExperimentalForm.txConExp.Selection.Text = "Filtered and dried."
                       W.mnsViewGraphic.PerformClick()
                       Clipboard.SetDataObject(New DataObject(New Bitmap(20, 10)), True)
                       GraphicPicForm.mnsEditPastePicture.PerformClick()

                       ' Clear All Pages empties the product name, the write-up and the picture
                       ' with its stored bytes, and marks the data as changed.
                       W.mnsEditClearAllPages.PerformClick()
                       Assert.Equal("", ProductPages.Item(0).etbName1.Text)
                       Assert.Equal("", ExperimentalForm.txConExp.Text.Trim())
                       Assert.Null(GraphicPicForm.picStructure.Image)
                       Assert.Null(GraphicPicByteBlob)
                       Assert.True(DataChanged)

                       ' Clear All Data marks the reaction name as changed.
                       W.mnsEditClearAllData.PerformClick()
                       Assert.True(ReactionNameChanged)
                   End Sub)
        ' Restore is answered Yes so the test ends on the stored record and not the cleared one.
        Answering(Sub() W.cmdRestore.PerformClick(), MessageAnswer("Restore Current Record?", "Yes"))
    End Sub

    <Fact>
    Public Sub EditMenu_SelectAllCopyCutPasteUndoInTheBoxBeingEdited()
        Dim W As mdiOpeningForm = MainWindow()
        OpenDatabase("ExpEdit") : AddRecord("ExpEdit")
        OnUiThread(Sub()
                       ' Every Edit command acts on the Subject box because it has focus; Aldol is
                       ' five letters, so Select All gives a length of 5.
                       W.etbSubject.Focus()
                       W.etbSubject.Text = "Aldol"
                       W.mnsSelectAll.PerformClick()
                       Assert.Equal(5, W.etbSubject.SelectionLength)
                       W.mnsEditCopy.PerformClick()
                       Assert.Equal("Aldol", Clipboard.GetText())
                       W.mnsEditCut.PerformClick()
                       Assert.Equal("", W.etbSubject.Text)
                       W.mnsEditPaste.PerformClick()
                       Assert.Equal("Aldol", W.etbSubject.Text)

                       ' Undo reverts only the paste, so the box goes back to the empty text the
                       ' cut left.
                       W.mnsEditUndo.PerformClick()
                       Assert.Equal("", W.etbSubject.Text)
                   End Sub)
    End Sub

    ''' <summary>
    ''' Assigns through ByRef and returns True, so it can sit in an answer's AndAlso chain, storing
    ''' a value while still reporting the dialog handled.
    ''' </summary>
    Private Shared Function Record(ByRef target As String, ByVal value As String) As Boolean
        target = value
        Return True
    End Function

    ''' <summary>A key with its modifiers pressed in the box, as the window's key handling gets it.</summary>
    Private Shared Sub Press(ByVal Box As Control, ByVal keyData As Keys)
        ' &H100 is the Windows key-down message; its wParam keeps only the key code, so Ctrl+C
        ' sends C, while the full keyData with modifiers goes to ProcessCmdKey.
        Dim Msg As Message = Message.Create(Box.Handle, &H100, New IntPtr(keyData And Keys.KeyCode), IntPtr.Zero)
        ' ProcessCmdKey is protected, so it is found and invoked through reflection, running the
        ' shortcut handling a real key press in the box would.
        GetType(Control).GetMethod("ProcessCmdKey", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Box, New Object() {Msg, keyData})
    End Sub

    Private Shared Sub Settle()
        ' Ten rounds of DoEvents with 10 ms sleeps, about 100 ms in all, let posted and queued
        ' messages run before the next check.
        For i As Integer = 1 To 10 : Application.DoEvents() : Threading.Thread.Sleep(10) : Next
    End Sub

    ''' <summary>An answer that handles the form with this caption (Mono's own dialogs have no Name).</summary>
    Private Shared Function FormAnswer(ByVal caption As String, ByVal handle As Action(Of Form)) As Func(Of Form, Boolean)
        Return Function(Dialog)
                   ' A form whose Tag already reads answered is passed over, as is any form with
                   ' another caption, leaving it to the other answers.
                   If Dialog.Text <> caption OrElse "answered".Equals(Dialog.Tag) Then Return False
                   Dialog.Tag = "answered"
                   handle(Dialog)
                   Return True
               End Function
    End Function

    ''' <summary>Opens the database through File > Open Database, attaching it first when new.</summary>
    Private Shared Sub OpenDatabase(ByVal name As String)
        ' Calling MainWindow first makes sure the window exists before the database file is looked
        ' for.
        MainWindow()
        ' A database is made only when its .mdf file is not yet in DataFolder; later calls with
        ' the same name reopen it.
        If Not File.Exists(Path.Combine(DataFolder, name & ".mdf")) Then NewDatabase(name)
        Answering(Sub()
                      ' Xvfb has no window manager to activate the window, which ends the program's loading state.
                      GetType(Form).GetMethod("OnActivated", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(MainWindow(), New Object() {EventArgs.Empty})
                      ' The prompts come in turn: OpenSQL_DB_Message is closed with cmdOK, then
                      ' the server name is answered with . and the database name with the given
                      ' name.
                      MainWindow().mnsFileOpenDatabase.PerformClick()
                  End Sub,
                  Function(Dialog) Dialog.Name = "OpenSQL_DB_Message" AndAlso ClickLater(Dialog, "cmdOK"),
                  InputAnswer("Server Name", "."), InputAnswer("Database Name", name))
    End Sub

    ''' <summary>Adds a record with this name (Add New, clearing the data, then Update).</summary>
    Private Shared Sub AddRecord(ByVal name As String)
        Answering(Sub()
                      ' Add New asks whether to clear all data, answered Yes; the new record gets
                      ' the given name, and Update's prompt is answered Yes too.
                      MainWindow().cmdAddNew_Click(Nothing, EventArgs.Empty)
                      MainWindow().etbRxnName.Text = name
                      MainWindow().cmdUpdate_Click(Nothing, EventArgs.Empty)
                  End Sub, MessageAnswer("Clear All Data", "Yes"), MessageAnswer("Update Database", "Yes"))
    End Sub

    ''' <summary>Clicks the button after the answering timer's tick, for a button that opens dialogs of its own.</summary>
    Private Shared Function ClickLater(ByVal Dialog As Form, ByVal buttonText As String) As Boolean
        ' The Tag makes the click happen once per form; the return is always True so it fits in an
        ' AndAlso chain.
        If "clicked".Equals(Dialog.Tag) Then Return True
        Dialog.Tag = "clicked"
        ' BeginInvoke posts the click to run after the current answer returns, so a button that
        ' shows its own modal dialog does not block the answering code.
        Dialog.BeginInvoke(New MethodInvoker(Sub() ClickButton(Dialog, buttonText)))
        Return True
    End Function

End Class
