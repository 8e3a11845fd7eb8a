' Moves window layout and option settings between the running application and the SetConfig store,
' one named section at a time. SetConfigValuesToApp reads a section from SetConfig into the main
' window, the reactant and product pages, the three extra forms and the ConfigurationValuesToSave
' holder. SaveConfigurationToHashTable goes the other way, choosing which group of values to write
' by SetConfig.SectionName. WriteConfigurationToFile then asks SetConfig itself to write a section
' out, so values must already be in SetConfig when it runs. ReadSpellCheckingOptions pushes the
' spell-check flags from ConfigurationValuesToSave onto the spell control, and
' FileNameToSectionName turns a file path into a section name.
Imports System.IO
Imports System.Environment


Partial Module PublicRoutinesModule

#Region "Configuration Setup"


    ''' <summary>
    ''' Applies a stored layout and option set. The main window comes first, then the page counts,
    ''' then each extra form and finally plain option values, which are only copied into
    ''' ConfigurationValuesToSave and have no visible effect here.
    ''' </summary>
    Public Sub SetConfigValuesToApp(ByVal SectionName As String)
        ' set config values to property screen
        System.Windows.Forms.Application.DoEvents()
        ' SectionName is assigned before any property is read, and SaveConfigurationToHashTable
        ' later branches on this same value to decide which groups it writes back.
        SetConfig.SectionName = SectionName
        '
        With SetConfig
            '
            MainForm.Top = .AppTop
            ' Position and size are set before WindowState. A saved maximized or minimized state
            ' is therefore applied last and is not undone by the geometry assignments.
            MainForm.Left = .AppLeft
            MainForm.Width = .AppWidth
            MainForm.Height = .AppHeight
            MainForm.WindowState = .AppWindowState
            '
            Dim x As New Object
            Dim y As System.EventArgs = Nothing
            '
            'Set reactants page
            For i As Integer = 1 To .NoOfReactantPages - ReactantPages.Count
                MainForm.mnsViewAddReactantsPage_Click(x, y)
            Next
            ' Runs only when more pages are open than were saved. Together with the loop above,
            ' the open count ends up equal to NoOfReactantPages.
            If .NoOfReactantPages < ReactantPages.Count Then
                ' Counts down from the last open page. With 4 open and 2 saved, i takes 4 and 3
                ' and closes ReactantPages(3) and then ReactantPages(2). If closing a page removes
                ' it from the list, the lower indexes still to be visited keep their positions.
                For i As Integer = ReactantPages.Count To .NoOfReactantPages + 1 Step -1
                    ReactantPages(i - 1).Close()
                Next
            End If
            '
            'Set products page
            For i As Integer = 1 To .NoOfProductPages - ProductPages.Count
                MainForm.mnsViewAddProductsPage_Click(x, y)
            Next
            If .NoOfProductPages < ProductPages.Count Then
                ' Surplus product pages are closed from the highest index down to NoOfProductPages
                ' + 1.
                For i As Integer = ProductPages.Count To .NoOfProductPages + 1 Step -1
                    ProductPages(i - 1).Close()
                Next
            End If
            '
            'Set graphic reaction
            ConfigurationValuesToSave.StructurePageVisible = .StructurePageVisible
            ConfigurationValuesToSave.StructurePageTop = .StructurePageTop
            ConfigurationValuesToSave.StructurePageLeft = .StructurePageLeft
            ConfigurationValuesToSave.StructurePageHeight = .StructurePageHeight
            ConfigurationValuesToSave.StructurePageWidth = .StructurePageWidth
            ConfigurationValuesToSave.StructurePageWindowState = .StructurePageWindowState
            '
            If ConfigurationValuesToSave.StructurePageVisible = True Then
                ' Opens the form through the same menu handler the user would click, then
                ' positions it from the values of this section.
                MainForm.mnsViewReaction_Click(x, y)
                GraphicStrForm.MoveResizeForm(SectionName)
            Else
                ' A hidden saved state closes the form only if it is currently visible. An already
                ' closed form is left alone.
                If GraphicStrForm.Visible = True Then
                    GraphicStrForm.Close()
                End If
            End If
            '
            'Set graphic picture
            ConfigurationValuesToSave.PicturePageVisible = .PicturePageVisible
            ConfigurationValuesToSave.PicturePageTop = .PicturePageTop
            ConfigurationValuesToSave.PicturePageLeft = .PicturePageLeft
            ConfigurationValuesToSave.PicturePageHeight = .PicturePageHeight
            ConfigurationValuesToSave.PicturePageWidth = .PicturePageWidth
            ConfigurationValuesToSave.PicturePageWindowState = .PicturePageWindowState
            '
            If ConfigurationValuesToSave.PicturePageVisible = True Then
                MainForm.mnsViewGraphic_Click(x, y)
                GraphicPicForm.MoveResizeForm(SectionName)
            Else
                If GraphicPicForm.Visible = True Then
                    GraphicPicForm.Close()
                End If
            End If
            '
            'Set experimental textbox page
            ConfigurationValuesToSave.ExperimentalPageVisible = .ExperimentalPageVisible
            ConfigurationValuesToSave.ExperimentalPageTop = .ExperimentalPageTop
            ConfigurationValuesToSave.ExperimentalPageLeft = .ExperimentalPageLeft
            ConfigurationValuesToSave.ExperimentalPageHeight = .ExperimentalPageHeight
            ConfigurationValuesToSave.ExperimentalPageWidth = .ExperimentalPageWidth
            ConfigurationValuesToSave.ExperimentalPageWindowState = .ExperimentalPageWindowState
            '
            If ConfigurationValuesToSave.ExperimentalPageVisible = True Then
                ' As with the structure and picture forms, an open experimental form is closed
                ' when the saved layout has it hidden.
                MainForm.mnsViewExperimental_Click(x, y)
                ExperimentalForm.MoveResizeForm(SectionName)
            Else
                If ExperimentalForm.Visible = True Then
                    ExperimentalForm.Close()
                End If
            End If
            '
            'Set printing options
            ConfigurationValuesToSave.CopyIncludeReaName = .CopyIncludeReaName
            ConfigurationValuesToSave.CopyIncludeReaDate = .CopyIncludeReaDate
            ConfigurationValuesToSave.CopyIncludeReaNos = .CopyIncludeReaNos
            ConfigurationValuesToSave.CopyIncludeProName = .CopyIncludeProName
            ConfigurationValuesToSave.CopyIncludeProDate = .CopyIncludeProDate
            ConfigurationValuesToSave.CopyIncludeProNos = .CopyIncludeProNos
            ConfigurationValuesToSave.CopyIncludeExpName = .CopyIncludeExpName
            ConfigurationValuesToSave.CopyIncludeExpDate = .CopyIncludeExpDate
            '
            ConfigurationValuesToSave.PrintCopyTabIncrease = .PrintCopyTabIncrease
            ConfigurationValuesToSave.PrintOrderNameDate = .PrintOrderNameDate
            ConfigurationValuesToSave.PrintOrderGraphic_Structure = .PrintOrderGraphic_Structure
            ConfigurationValuesToSave.PrintOrderGraphic_OLE = .PrintOrderGraphic_OLE
            ConfigurationValuesToSave.PrintOrderReactants = .PrintOrderReactants
            ConfigurationValuesToSave.PrintOrderProducts = .PrintOrderProducts
            ConfigurationValuesToSave.PrintOrderExperimental = .PrintOrderExperimental
            '
            ConfigurationValuesToSave.PrintIncludeRecordName = .PrintIncludeRecordName
            ConfigurationValuesToSave.PrintIncludeDate = .PrintIncludeDate
            ConfigurationValuesToSave.PrintIncludeGraphic = .PrintIncludeGraphic
            ConfigurationValuesToSave.PrintIncludeGraphic_OLE = .PrintIncludeGraphic_OLE
            ConfigurationValuesToSave.PrintIncludeReactants = .PrintIncludeReactants
            ConfigurationValuesToSave.PrintIncludeReaNos = .PrintIncludeReaNos
            ConfigurationValuesToSave.PrintIncludeProducts = .PrintIncludeProducts
            ConfigurationValuesToSave.PrintIncludeProNos = .PrintIncludeProNos
            ConfigurationValuesToSave.PrintIncludeExperimental = .PrintIncludeExperimental
            '
            ConfigurationValuesToSave.PageBreakAfterExperimental = .PageBreakAfterExperimental
            ConfigurationValuesToSave.PageBreakAfterGraphic = .PageBreakAfterGraphic
            ConfigurationValuesToSave.PageBreakAfterProducts = .PageBreakAfterProducts
            ConfigurationValuesToSave.PageBreakAfterReactants = .PageBreakAfterReactants
            ConfigurationValuesToSave.PageBreakAfterReaction = .PageBreakAfterReaction
            ConfigurationValuesToSave.PageBreakAfterRea = CInt(.PageBreakAfterRea) 'before CInt() added, an error occured (System.InvalidCastException) because trying to convert Decimal(9) into String.
            ' The product counterpart of the line above gets the same Integer conversion, so both
            ' page-break counts are stored as Integer.
            ConfigurationValuesToSave.PageBreakAfterPro = CInt(.PageBreakAfterPro)
            '
            ConfigurationValuesToSave.HeightForExperimentalGraphic = .HeightForExperimentalGraphic
            '
            'Spell checking properties
            ConfigurationValuesToSave.IgnoreCapitalizedWords = .IgnoreCapitalizedWords
            ConfigurationValuesToSave.IgnoreAllCapsWords = .IgnoreAllCapsWords
            ConfigurationValuesToSave.IgnoreWordsWithDigits = .IgnoreWordsWithDigits
            ConfigurationValuesToSave.IgnoreMixedCaseWords = .IgnoreMixedCaseWords
            ConfigurationValuesToSave.IgnoreDomainNames = .IgnoreDomainNames
            ConfigurationValuesToSave.CatchDoubledWords = .CatchDoubledWords
            ConfigurationValuesToSave.CaseSensitive = .CaseSensitive
            ConfigurationValuesToSave.AutoCorrect = .AutoCorrect
            ConfigurationValuesToSave.PhoneticSuggestions = .PhoneticSuggestions
            ConfigurationValuesToSave.TypographicalSuggestions = .TypographicalSuggestions
            ConfigurationValuesToSave.SuggestSplitWords = .SuggestSplitWords
            '
            'Backup Directory
            ConfigurationValuesToSave.BackupDirectory = .BackupDirectory
            ConfigurationValuesToSave.BackupFileName = .BackupFileName
            '
            'BackupMode
            ConfigurationValuesToSave.BackupMonday = .BackupMonday
            ConfigurationValuesToSave.BackupTuesday = .BackupTuesday
            ConfigurationValuesToSave.BackupWednesday = .BackupWednesday
            ConfigurationValuesToSave.BackupThursday = .BackupThursday
            ConfigurationValuesToSave.BackupFriday = .BackupFriday
            '
            ConfigurationValuesToSave.AutoBackupOn = .AutoBackupOn
            '
            '
        End With
    End Sub


    ''' <summary>
    ''' Writes current values back into SetConfig, grouped by SectionName. Any section other than
    ''' the two fixed names gets window layout, page geometry, print and backup values.
    ''' "Application__Specific" gets application-wide options, and "User__Info" gets user details.
    ''' The three conditions exclude each other, so each call fills exactly one group.
    ''' </summary>
    Public Sub SaveConfigurationToHashTable()
        With SetConfig
            ' The two fixed names use "__" where FileNameToSectionName puts a space. Every other
            ' section name takes this branch and gets the per-layout values.
            If .SectionName <> "Application__Specific" And .SectionName <> "User__Info" Then
                '
                .AppTop = MainForm.Top
                .AppLeft = MainForm.Left
                .AppWidth = MainForm.Width
                .AppHeight = MainForm.Height
                .AppWindowState = MainForm.WindowState
                '
                .NoOfReactantPages = ReactantPages.Count
                '
                For i As Integer = 1 To ReactantPages.Count
                    .ReactantPageTop(i) = ReactantPages(i - 1).Top
                    .ReactantPageLeft(i) = ReactantPages(i - 1).Left
                    .ReactantPageHeight(i) = ReactantPages(i - 1).Height
                    .ReactantPageWidth(i) = ReactantPages(i - 1).Width
                    .ReactantPageWindowState(i) = ReactantPages(i - 1).WindowState
                Next
                '
                .NoOfProductPages = ProductPages.Count
                '
                For i As Integer = 1 To ProductPages.Count
                    .ProductPageTop(i) = ProductPages(i - 1).Top
                    .ProductPageLeft(i) = ProductPages(i - 1).Left
                    .ProductPageHeight(i) = ProductPages(i - 1).Height
                    .ProductPageWidth(i) = ProductPages(i - 1).Width
                    .ProductPageWindowState(i) = ProductPages(i - 1).WindowState
                Next
                '
                .StructurePageVisible = ConfigurationValuesToSave.StructurePageVisible
                .StructurePageHeight = ConfigurationValuesToSave.StructurePageHeight
                .StructurePageWidth = ConfigurationValuesToSave.StructurePageWidth
                .StructurePageTop = ConfigurationValuesToSave.StructurePageTop
                .StructurePageLeft = ConfigurationValuesToSave.StructurePageLeft
                .StructurePageWindowState = ConfigurationValuesToSave.StructurePageWindowState
                '
                .PicturePageVisible = ConfigurationValuesToSave.PicturePageVisible
                .PicturePageHeight = ConfigurationValuesToSave.PicturePageHeight
                .PicturePageWidth = ConfigurationValuesToSave.PicturePageWidth
                .PicturePageTop = ConfigurationValuesToSave.PicturePageTop
                .PicturePageLeft = ConfigurationValuesToSave.PicturePageLeft
                .PicturePageWindowState = ConfigurationValuesToSave.PicturePageWindowState
                '
                .ExperimentalPageVisible = ConfigurationValuesToSave.ExperimentalPageVisible
                .ExperimentalPageHeight = ConfigurationValuesToSave.ExperimentalPageHeight
                .ExperimentalPageWidth = ConfigurationValuesToSave.ExperimentalPageWidth
                .ExperimentalPageTop = ConfigurationValuesToSave.ExperimentalPageTop
                .ExperimentalPageLeft = ConfigurationValuesToSave.ExperimentalPageLeft
                .ExperimentalPageWindowState = ConfigurationValuesToSave.ExperimentalPageWindowState
                '
                'Print Options
                .CopyIncludeReaName = ConfigurationValuesToSave.CopyIncludeReaName
                .CopyIncludeReaDate = ConfigurationValuesToSave.CopyIncludeReaDate
                .CopyIncludeReaNos = ConfigurationValuesToSave.CopyIncludeReaNos
                .CopyIncludeProName = ConfigurationValuesToSave.CopyIncludeProName
                .CopyIncludeProDate = ConfigurationValuesToSave.CopyIncludeProDate
                .CopyIncludeProNos = ConfigurationValuesToSave.CopyIncludeProNos
                .CopyIncludeExpName = ConfigurationValuesToSave.CopyIncludeExpName
                .CopyIncludeExpDate = ConfigurationValuesToSave.CopyIncludeExpDate
                '
                .PrintCopyTabIncrease = ConfigurationValuesToSave.PrintCopyTabIncrease
                .PrintOrderNameDate = ConfigurationValuesToSave.PrintOrderNameDate
                .PrintOrderGraphic_Structure = ConfigurationValuesToSave.PrintOrderGraphic_Structure
                .PrintOrderGraphic_OLE = ConfigurationValuesToSave.PrintOrderGraphic_OLE
                .PrintOrderReactants = ConfigurationValuesToSave.PrintOrderReactants
                .PrintOrderProducts = ConfigurationValuesToSave.PrintOrderProducts
                .PrintOrderExperimental = ConfigurationValuesToSave.PrintOrderExperimental
                '
                .PrintIncludeRecordName = ConfigurationValuesToSave.PrintIncludeRecordName
                .PrintIncludeDate = ConfigurationValuesToSave.PrintIncludeDate
                .PrintIncludeGraphic = ConfigurationValuesToSave.PrintIncludeGraphic
                .PrintIncludeGraphic_OLE = ConfigurationValuesToSave.PrintIncludeGraphic_OLE
                .PrintIncludeReactants = ConfigurationValuesToSave.PrintIncludeReactants
                .PrintIncludeReaNos = ConfigurationValuesToSave.PrintIncludeReaNos
                .PrintIncludeProducts = ConfigurationValuesToSave.PrintIncludeProducts
                .PrintIncludeProNos = ConfigurationValuesToSave.PrintIncludeProNos
                .PrintIncludeExperimental = ConfigurationValuesToSave.PrintIncludeExperimental
                '
                .PageBreakAfterExperimental = ConfigurationValuesToSave.PageBreakAfterExperimental
                .PageBreakAfterGraphic = ConfigurationValuesToSave.PageBreakAfterGraphic
                .PageBreakAfterProducts = ConfigurationValuesToSave.PageBreakAfterProducts
                .PageBreakAfterReactants = ConfigurationValuesToSave.PageBreakAfterReactants
                .PageBreakAfterReaction = ConfigurationValuesToSave.PageBreakAfterReaction
                ' Stored as the Integer values produced by CInt when the section was read.
                .PageBreakAfterRea = ConfigurationValuesToSave.PageBreakAfterRea
                .PageBreakAfterPro = ConfigurationValuesToSave.PageBreakAfterPro
                '
                .HeightForExperimentalGraphic = ConfigurationValuesToSave.HeightForExperimentalGraphic
                '
                'Backup Directory
                .BackupDirectory = ConfigurationValuesToSave.BackupDirectory
                .BackupFileName = ConfigurationValuesToSave.BackupFileName
                '
                'BackupMode
                .BackupMonday = ConfigurationValuesToSave.BackupMonday
                .BackupTuesday = ConfigurationValuesToSave.BackupTuesday
                .BackupWednesday = ConfigurationValuesToSave.BackupWednesday
                .BackupThursday = ConfigurationValuesToSave.BackupThursday
                .BackupFriday = ConfigurationValuesToSave.BackupFriday
                '
                .AutoBackupOn = ConfigurationValuesToSave.AutoBackupOn
            End If
            '
            If .SectionName = "Application__Specific" Then
                ' "Do Not Change" works as a marker. When it is present, both the database name
                ' and the connection string keep their stored values. Otherwise the connection
                ' string is taken from GlobalConnectionString together with the new name.
                If ConfigurationValuesToSave.DefaultDatabaseName <> "Do Not Change" Then
                    .DefaultDatabaseName = ConfigurationValuesToSave.DefaultDatabaseName
                    .DefaultConnectionString = GlobalConnectionString
                End If
                '
                .DontShowIndirectInputMsgBox = ConfigurationValuesToSave.MessageSolverInput
                .DontShowBaseValueGrmMsgBox = ConfigurationValuesToSave.MessageBaseValue
                .DontShowSolverAdjValDiaBox = ConfigurationValuesToSave.MessageSolverAdjusted
                .DontShowAvoidedChrsMsgBox = ConfigurationValuesToSave.MessageCharaters
                .DontShowAmbiguityMsgBox = ConfigurationValuesToSave.MessageMFAmbAtoms
                '
                .AMB_bi = ConfigurationValuesToSave.AMB_bi
                .AMB_bk = ConfigurationValuesToSave.AMB_bk
                .AMB_cd = ConfigurationValuesToSave.AMB_cd
                .AMB_cf = ConfigurationValuesToSave.AMB_cf
                .AMB_co = ConfigurationValuesToSave.AMB_co
                .AMB_cs = ConfigurationValuesToSave.AMB_cs
                .AMB_cu = ConfigurationValuesToSave.AMB_cu
                .AMB_dy = ConfigurationValuesToSave.AMB_dy
                .AMB_hf = ConfigurationValuesToSave.AMB_hf
                .AMB_ho = ConfigurationValuesToSave.AMB_ho
                .AMB_in = ConfigurationValuesToSave.AMB_in
                .AMB_nb = ConfigurationValuesToSave.AMB_nb
                .AMB_nd = ConfigurationValuesToSave.AMB_nd
                .AMB_ni = ConfigurationValuesToSave.AMB_ni
                .AMB_no = ConfigurationValuesToSave.AMB_no
                .AMB_np = ConfigurationValuesToSave.AMB_np
                .AMB_os = ConfigurationValuesToSave.AMB_os
                .AMB_pb = ConfigurationValuesToSave.AMB_pb
                .AMB_pd = ConfigurationValuesToSave.AMB_pd
                .AMB_po = ConfigurationValuesToSave.AMB_po
                .AMB_pt = ConfigurationValuesToSave.AMB_pt
                .AMB_pu = ConfigurationValuesToSave.AMB_pu
                .AMB_sb = ConfigurationValuesToSave.AMB_sb
                .AMB_sc = ConfigurationValuesToSave.AMB_sc
                .AMB_si = ConfigurationValuesToSave.AMB_si
                .AMB_sn = ConfigurationValuesToSave.AMB_sn
                .AMB_tb = ConfigurationValuesToSave.AMB_tb
                .AMB_tc = ConfigurationValuesToSave.AMB_tc
                .AMB_th = ConfigurationValuesToSave.AMB_th
                .AMB_ti = ConfigurationValuesToSave.AMB_ti
                .AMB_yb = ConfigurationValuesToSave.AMB_yb
                '
                .MarginLeft = ConfigurationValuesToSave.MarginLeft
                .MarginRight = ConfigurationValuesToSave.MarginRight
                .MarginTop = ConfigurationValuesToSave.MarginTop
                .MarginBottom = ConfigurationValuesToSave.MarginBottom
                .OrientationLandscape = ConfigurationValuesToSave.OrientationLandscape
                .PaperSizeHeight = ConfigurationValuesToSave.PaperSizeHeight
                .PaperSizeWidth = ConfigurationValuesToSave.PaperSizeWidth
                .PaperSizeKind = ConfigurationValuesToSave.PaperSizeKind
                '
                .FileNameList1 = ConfigurationValuesToSave.FileNameList1
                .FileNameList2 = ConfigurationValuesToSave.FileNameList2
                .FileNameList3 = ConfigurationValuesToSave.FileNameList3
                .FileNameList4 = ConfigurationValuesToSave.FileNameList4
                '
                '
                .NoOfLaunchApps = ConfigurationValuesToSave.NoOfLaunchApps
                ' The count is copied first and then bounds the loop. With 0 nothing is copied,
                ' and SetConfig entries above the count are left as they were.
                Dim u As Integer = .NoOfLaunchApps
                For i As Integer = 1 To u
                    ' Both lists use the same 1-based index, so a path and its menu text stay
                    ' paired.
                    .LaunchAppFullPath(i) = ConfigurationValuesToSave.LaunchAppFullPath(i)
                    .LaunchAppMenuText(i) = ConfigurationValuesToSave.LaunchAppMenuText(i)
                Next
                '
                .ReaSigFig = ConfigurationValuesToSave.ReaSigFig
                .DensSigFig = ConfigurationValuesToSave.DensSigFig
                .SolSigFig = ConfigurationValuesToSave.SolSigFig
                .SetMWto2Places = ConfigurationValuesToSave.SetMWto2Places
                '
                'Send the Reaction Data significant figures information to the main form
                ReactionData.ReactantSigFig = ConfigurationValuesToSave.ReaSigFig
                ReactionData.DensitySigFig = ConfigurationValuesToSave.DensSigFig
                ReactionData.SolventSigFig = ConfigurationValuesToSave.SolSigFig
                '
                'Spell checking properties
                .IgnoreCapitalizedWords = ConfigurationValuesToSave.IgnoreCapitalizedWords
                .IgnoreAllCapsWords = ConfigurationValuesToSave.IgnoreAllCapsWords
                .IgnoreWordsWithDigits = ConfigurationValuesToSave.IgnoreWordsWithDigits
                .IgnoreMixedCaseWords = ConfigurationValuesToSave.IgnoreMixedCaseWords
                .IgnoreDomainNames = ConfigurationValuesToSave.IgnoreDomainNames
                .CatchDoubledWords = ConfigurationValuesToSave.CatchDoubledWords
                .CaseSensitive = ConfigurationValuesToSave.CaseSensitive
                .AutoCorrect = ConfigurationValuesToSave.AutoCorrect
                .PhoneticSuggestions = ConfigurationValuesToSave.PhoneticSuggestions
                .TypographicalSuggestions = ConfigurationValuesToSave.TypographicalSuggestions
                .SuggestSplitWords = ConfigurationValuesToSave.SuggestSplitWords
                .InsertionsAsText = ConfigurationValuesToSave.InsertionsAsText
                '
            End If
            '
            If .SectionName = "User__Info" Then
                ' The user section holds only the user name and serial number. No other values are
                ' written when it is current.
                .UserName = ConfigurationValuesToSave.UserName
                .SerialNumber = ConfigurationValuesToSave.SerialNumber
            End If
            '
        End With
    End Sub


    ''' <summary>
    ''' Passes the file path and section name unchanged to SetConfig. When SectionName is omitted,
    ''' the empty default is passed along as it is.
    ''' </summary>
    Public Sub WriteConfigurationToFile(ByVal NewFilePath_Name As String, Optional ByVal SectionName As String = "")
        'This routine will update or create a configuration file with the given data and
        'write the file to the config values path and file name
        '
        Try
            '
            SetConfig.WriteSectionToXMLFile(NewFilePath_Name, SectionName)
            '
        Catch ex As Exception
            '
            MessageBox.Show(ex.Message.ToString, ex.ToString, MessageBoxButtons.OK)
            '
        End Try
    End Sub

    ''' <summary>
    ''' Turns a file path into a section name. "C:\My Data\rx.gal" becomes "C_My Data\rx.gal", then
    ''' "C_My Data..rx.gal", then "C_My__Data..rx.gal". The drive separator ":\" must be replaced
    ''' before the lone "\", or the drive would become "C:..".
    ''' </summary>
    Public Function FileNameToSectionName(ByVal SName As String) As String
        SName = Replace(SName, ":\", "_")
        SName = Replace(SName, "\", "..")
        ' Doubling spaces into "__" matches the form of the fixed section names tested in
        ' SaveConfigurationToHashTable.
        SName = Replace(SName, " ", "__")
        Return SName
    End Function

    ''' <summary>
    ''' Applies the spell-check flags held in ConfigurationValuesToSave to the main form's spell
    ''' control. It should run after those flags have been loaded, for example by
    ''' SetConfigValuesToApp.
    ''' </summary>
    Public Sub ReadSpellCheckingOptions()
        With MainForm.wspAxWSpell1
            .IgnoreCapitalizedWords = ConfigurationValuesToSave.IgnoreCapitalizedWords
            .IgnoreAllCapsWords = ConfigurationValuesToSave.IgnoreAllCapsWords
            .IgnoreWordsWithDigits = ConfigurationValuesToSave.IgnoreWordsWithDigits
            .IgnoreMixedCaseWords = ConfigurationValuesToSave.IgnoreMixedCaseWords
            .IgnoreDomainNames = ConfigurationValuesToSave.IgnoreDomainNames
            .CatchDoubledWords = ConfigurationValuesToSave.CatchDoubledWords
            .CaseSensitive = ConfigurationValuesToSave.CaseSensitive
            .AutoCorrect = ConfigurationValuesToSave.AutoCorrect
            .PhoneticSuggestions = ConfigurationValuesToSave.PhoneticSuggestions
            .TypographicalSuggestions = ConfigurationValuesToSave.TypographicalSuggestions
            .SuggestSplitWords = ConfigurationValuesToSave.SuggestSplitWords
        End With
    End Sub
#End Region


End Module
