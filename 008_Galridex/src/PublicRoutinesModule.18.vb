' Shared helpers for the main forms: inserting experimental-data fields into the TX Text Control
' editor, switching number text between plain and exponential notation, showing error dialogs,
' rebuilding and running the configurable Launch Applications menu, and writing reactant, product
' and experimental backups to text files. Field insertion reads the clicked menu item's caption
' and MergeIndex to pick the field kind and detail level. When the editor sits on
' ExperimentalForm, it then writes the editor's RTF and plain text back into ReactionData.
' LaunchAppsMenuSet builds menu items whose click handler is LaunchApp_Click, which maps the
' clicked caption back to a path through the same configuration arrays. GeneralErrorRoutine is the
' common error path, and its special message points the user to the restore menu item that
' WriteReactants_ProductsToFile enables.
Imports TXTextControl


Imports TXTextControl.Windows.Forms
Imports TXTextControl.WordProcessor


Partial Module PublicRoutinesModule

	''' <summary>
	''' Add a New Experimental Text Field for the appropriate Reactant/Product/Solvent/etc...
	''' </summary>
	''' <param name="sender">Menu Item Sender</param>
	''' <param name="e">Arguments</param>
	Public Sub AddNewField_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		' Without a field collection there is nothing to add to or save, so the click does
		' nothing.
		If IsNothing(TxTextContFields.TextFields) Then
			Exit Sub
		End If
		Dim Newfield As New TextField
		Dim SenderMenu As ToolStripMenuItem = sender
		' The menu caption drives everything below: it gives the field kind through GetFieldType
		' and the reactant or product number through GetReaProNumberFromExpField.
		Dim FieldName As String = SenderMenu.Text

		Dim ReaProNo As Integer = GetReaProNumberFromExpField(FieldName)
		' IDs run one past the current field count, e.g. with 3 fields present the new one gets ID
		' 4.
		Dim FieldNo As Integer = TxTextContFields.TextFields.Count + 1

		Newfield.ID = FieldNo
		Newfield.ShowActivated = True
		Newfield.DoubledInputPosition = True

		Select Case GetFieldType(FieldName)

			Case Is = ExperimentalFieldsDataTypes.reactant
				' For reactants and products the menu item's MergeIndex picks the detail level: 0
				' is All, 1 is N_A, 2 is Nam; any other index leaves the field empty.
				Select Case SenderMenu.MergeIndex
					Case Is = 0
						' In text mode the value is typed straight into the selection as plain
						' text and Newfield.Text is left unset, so the check after the Select
						' skips adding a field.
						If ReactionData.FieldsAsText Then
							TxTextContFields.Selection.Text = GetFieldText(ExperimentalFieldsDataTypes.reactant, ReaProExpInfoTypes.All, ReaProNo)
						Else
							Newfield.Name = GetFieldNameByType(ExperimentalFieldsDataTypes.reactant, ReaProExpInfoTypes.All, ReaProNo)
							Newfield.Text = GetFieldText(ExperimentalFieldsDataTypes.reactant, ReaProExpInfoTypes.All, ReaProNo)
						End If
					Case Is = 1
						If ReactionData.FieldsAsText Then
							TxTextContFields.Selection.Text = GetFieldText(ExperimentalFieldsDataTypes.reactant, ReaProExpInfoTypes.N_A, ReaProNo)
						Else
							Newfield.Name = GetFieldNameByType(ExperimentalFieldsDataTypes.reactant, ReaProExpInfoTypes.N_A, ReaProNo)
							Newfield.Text = GetFieldText(ExperimentalFieldsDataTypes.reactant, ReaProExpInfoTypes.N_A, ReaProNo)
						End If
					Case Is = 2
						If ReactionData.FieldsAsText Then
							TxTextContFields.Selection.Text = GetFieldText(ExperimentalFieldsDataTypes.reactant, ReaProExpInfoTypes.Nam, ReaProNo)
						Else
							Newfield.Name = GetFieldNameByType(ExperimentalFieldsDataTypes.reactant, ReaProExpInfoTypes.Nam, ReaProNo)
							Newfield.Text = GetFieldText(ExperimentalFieldsDataTypes.reactant, ReaProExpInfoTypes.Nam, ReaProNo)
						End If
				End Select
			Case Is = ExperimentalFieldsDataTypes.solvent
				' Solvents offer only two choices, so here index 0 is N_A and 1 is Nam, one step
				' shifted from reactants and products.
				Select Case SenderMenu.MergeIndex
					Case Is = 0
						If ReactionData.FieldsAsText Then
							TxTextContFields.Selection.Text = GetFieldText(ExperimentalFieldsDataTypes.solvent, ReaProExpInfoTypes.N_A, ReaProNo)
						Else
							Newfield.Name = GetFieldNameByType(ExperimentalFieldsDataTypes.solvent, ReaProExpInfoTypes.N_A, ReaProNo)
							Newfield.Text = GetFieldText(ExperimentalFieldsDataTypes.solvent, ReaProExpInfoTypes.N_A, ReaProNo)
						End If
					Case Is = 1
						If ReactionData.FieldsAsText Then
							TxTextContFields.Selection.Text = GetFieldText(ExperimentalFieldsDataTypes.solvent, ReaProExpInfoTypes.Nam, ReaProNo)
						Else
							Newfield.Name = GetFieldNameByType(ExperimentalFieldsDataTypes.solvent, ReaProExpInfoTypes.Nam, ReaProNo)
							Newfield.Text = GetFieldText(ExperimentalFieldsDataTypes.solvent, ReaProExpInfoTypes.Nam, ReaProNo)
						End If
				End Select
			Case Is = ExperimentalFieldsDataTypes.product
				Select Case SenderMenu.MergeIndex
					Case Is = 0
						If ReactionData.FieldsAsText Then
							TxTextContFields.Selection.Text = GetFieldText(ExperimentalFieldsDataTypes.product, ReaProExpInfoTypes.All, ReaProNo)
						Else
							Newfield.Name = GetFieldNameByType(ExperimentalFieldsDataTypes.product, ReaProExpInfoTypes.All, ReaProNo)
							Newfield.Text = GetFieldText(ExperimentalFieldsDataTypes.product, ReaProExpInfoTypes.All, ReaProNo)
						End If
					Case Is = 1
						If ReactionData.FieldsAsText Then
							TxTextContFields.Selection.Text = GetFieldText(ExperimentalFieldsDataTypes.product, ReaProExpInfoTypes.N_A, ReaProNo)
						Else
							Newfield.Name = GetFieldNameByType(ExperimentalFieldsDataTypes.product, ReaProExpInfoTypes.N_A, ReaProNo)
							Newfield.Text = GetFieldText(ExperimentalFieldsDataTypes.product, ReaProExpInfoTypes.N_A, ReaProNo)
						End If
					Case Is = 2
						If ReactionData.FieldsAsText Then
							TxTextContFields.Selection.Text = GetFieldText(ExperimentalFieldsDataTypes.product, ReaProExpInfoTypes.Nam, ReaProNo)
						Else
							Newfield.Name = GetFieldNameByType(ExperimentalFieldsDataTypes.product, ReaProExpInfoTypes.Nam, ReaProNo)
							Newfield.Text = GetFieldText(ExperimentalFieldsDataTypes.product, ReaProExpInfoTypes.Nam, ReaProNo)
						End If
				End Select
			' Record-level kinds have no reactant or product number and ignore MergeIndex; they
			' pass 0 as the number and All as the detail level.
			Case Is = ExperimentalFieldsDataTypes.notebook_no
				If ReactionData.FieldsAsText Then
					TxTextContFields.Selection.Text = GetFieldText(ExperimentalFieldsDataTypes.notebook_no, ReaProExpInfoTypes.All, 0)

				Else
					Newfield.Name = GetFieldNameByType(ExperimentalFieldsDataTypes.notebook_no, ReaProExpInfoTypes.All, 0)
					Newfield.Text = GetFieldText(ExperimentalFieldsDataTypes.notebook_no, ReaProExpInfoTypes.All, 0)
				End If
			Case Is = ExperimentalFieldsDataTypes.notebook_no_page_no
				If ReactionData.FieldsAsText Then
					TxTextContFields.Selection.Text = GetFieldText(ExperimentalFieldsDataTypes.notebook_no_page_no, ReaProExpInfoTypes.All, 0)

				Else
					Newfield.Name = GetFieldNameByType(ExperimentalFieldsDataTypes.notebook_no_page_no, ReaProExpInfoTypes.All, 0)
					Newfield.Text = GetFieldText(ExperimentalFieldsDataTypes.notebook_no_page_no, ReaProExpInfoTypes.All, 0)
				End If
			Case Is = ExperimentalFieldsDataTypes.project_no
				If ReactionData.FieldsAsText Then
					TxTextContFields.Selection.Text = GetFieldText(ExperimentalFieldsDataTypes.project_no, ReaProExpInfoTypes.All, 0)

				Else
					Newfield.Name = GetFieldNameByType(ExperimentalFieldsDataTypes.project_no, ReaProExpInfoTypes.All, 0)
					Newfield.Text = GetFieldText(ExperimentalFieldsDataTypes.project_no, ReaProExpInfoTypes.All, 0)
				End If
			Case Is = ExperimentalFieldsDataTypes.record_date
				If ReactionData.FieldsAsText Then
					TxTextContFields.Selection.Text = GetFieldText(ExperimentalFieldsDataTypes.record_date, ReaProExpInfoTypes.All, 0)

				Else
					Newfield.Name = GetFieldNameByType(ExperimentalFieldsDataTypes.record_date, ReaProExpInfoTypes.All, 0)
					Newfield.Text = GetFieldText(ExperimentalFieldsDataTypes.record_date, ReaProExpInfoTypes.All, 0)
				End If
			Case Is = ExperimentalFieldsDataTypes.record_no
				If ReactionData.FieldsAsText Then
					TxTextContFields.Selection.Text = GetFieldText(ExperimentalFieldsDataTypes.record_no, ReaProExpInfoTypes.All, 0)

				Else
					Newfield.Name = GetFieldNameByType(ExperimentalFieldsDataTypes.record_no, ReaProExpInfoTypes.All, 0)
					Newfield.Text = GetFieldText(ExperimentalFieldsDataTypes.record_no, ReaProExpInfoTypes.All, 0)
				End If
			Case Is = ExperimentalFieldsDataTypes.record_page
				If ReactionData.FieldsAsText Then
					TxTextContFields.Selection.Text = GetFieldText(ExperimentalFieldsDataTypes.record_page, ReaProExpInfoTypes.All, 0)

				Else
					Newfield.Name = GetFieldNameByType(ExperimentalFieldsDataTypes.record_page, ReaProExpInfoTypes.All, 0)
					Newfield.Text = GetFieldText(ExperimentalFieldsDataTypes.record_page, ReaProExpInfoTypes.All, 0)
				End If
			Case Is = ExperimentalFieldsDataTypes.subject
				If ReactionData.FieldsAsText Then
					TxTextContFields.Selection.Text = GetFieldText(ExperimentalFieldsDataTypes.subject, ReaProExpInfoTypes.All, 0)

				Else
					Newfield.Name = GetFieldNameByType(ExperimentalFieldsDataTypes.subject, ReaProExpInfoTypes.All, 0)
					Newfield.Text = GetFieldText(ExperimentalFieldsDataTypes.subject, ReaProExpInfoTypes.All, 0)
				End If

		End Select
		' A field is added only when it received non-empty text, which excludes text mode, an
		' unmatched field kind and an unmatched MergeIndex.
		If IsNothing(Newfield.Text) OrElse Newfield.Text = "" Then
		Else
			TxTextContFields.TextFields.Add(Newfield)
		End If
		Try
			' Only the editor hosted on ExperimentalForm is mirrored back, so ReactionData keeps
			' both the formatted RTF and the plain text of the experimental section in step with
			' what was just inserted.
			If TxTextContFields.Parent Is ExperimentalForm Then
				With TxTextContFields
					.Save(ReactionData.ExperimentalRTF, StringStreamType.RichTextFormat)
					ReactionData.Experimental = .Text
				End With

			End If
		Catch ex As Exception

			' Save failures are reported through the shared dialog instead of propagating out of
			' the menu handler.
			Call GeneralErrorRoutine(ex, "AddNewField_Click")
		End Try


	End Sub

	''' <summary>
	''' Toggle Exponential Text On/Off for the given sender
	''' </summary>
	''' <param name="ExpTextBox">Given Sender</param>
	Public Sub ToggleExponetialText(ByVal ExpTextBox As ExpandTextBox.ExpandTextBox)

		' Any e or E is taken to mean the text is already exponential; CSng parses it and the
		' number is written back in ordinary form, e.g. 1.5E+03 becomes 1500. Text with an e that
		' is not a number makes CSng raise an exception, which this method does not catch.
		If ExpTextBox.Text.Contains("e") Or ExpTextBox.Text.Contains("E") Then
			ExpTextBox.Text = CSng(ExpTextBox.Text)
		Else
			' Val reads the leading numeric part, and the format keeps up to seven decimals with a
			' signed two-digit exponent, e.g. 1500 becomes 1.5E+03; text with no leading number
			' gives 0E+00.
			ExpTextBox.Text = Val(ExpTextBox.Text).ToString("0.#######E+00")
		End If

	End Sub

	''' <summary>
	''' Toggle Exponential Text On/Off for the given sender
	''' </summary>
	''' <param name="ExpTextBox">Given Sender</param>
	Public Sub ToggleExponetialText(ByVal ExpTextBox As System.Windows.Forms.TextBox)

		' Same conversion as the overload above, for a standard TextBox.
		If ExpTextBox.Text.Contains("e") Or ExpTextBox.Text.Contains("E") Then
			ExpTextBox.Text = CSng(ExpTextBox.Text)
		Else
			ExpTextBox.Text = Val(ExpTextBox.Text).ToString("0.#######E+00")
		End If


	End Sub

	''' <summary>
	''' Change the text on the Exponential button to reflect when the current text is exponential or not.
	''' </summary>
	''' <param name="ExpTextBox">Current Object</param>
	Public Sub ToggleExponetialButtonText(ByVal ExpTextBox As ExpandTextBox.ExpandTextBox)
		Dim buttonOff As String = "To&ggle Exponential OFF"
		Dim buttonOn As String = "To&ggle Exponential ON"

		' The caption shows the action the next toggle would take: text already exponential offers
		' OFF, otherwise ON, using the same e/E test as ToggleExponetialText so caption and
		' conversion agree. The ampersand marks G as the access key.
		If ExpTextBox.Text.Contains("e") Or ExpTextBox.Text.Contains("E") Then
			MainForm.cmdToggleFormat.Text = buttonOff
			MainForm.mnsEditToggleExponential.Text = buttonOff
			frOpeningformBase.mnsEditToggelSubscript.Text = buttonOff
		Else
			MainForm.cmdToggleFormat.Text = buttonOn
			MainForm.mnsEditToggleExponential.Text = buttonOn
			frOpeningformBase.mnsEditToggelSubscript.Text = buttonOn
		End If

	End Sub

	''' <summary>
	''' Change the text on the Exponential button to reflect when the current text is exponential or not.
	''' </summary>
	''' <param name="ExpTextBox">Current Object</param>
	Public Sub ToggleExponetialButtonText(ByVal ExpTextBox As System.Windows.Forms.TextBox)
		Dim buttonOff As String = "To&ggle Exponential OFF"
		Dim buttonOn As String = "To&ggle Exponential ON"

		If ExpTextBox.Text.Contains("e") Or ExpTextBox.Text.Contains("E") Then
			MainForm.cmdToggleFormat.Text = buttonOff
			MainForm.mnsEditToggleExponential.Text = buttonOff
			frOpeningformBase.mnsEditToggelSubscript.Text = buttonOff
		Else
			MainForm.cmdToggleFormat.Text = buttonOn
			MainForm.mnsEditToggleExponential.Text = buttonOn
			frOpeningformBase.mnsEditToggelSubscript.Text = buttonOn
		End If

	End Sub

	''' <summary>
	''' Show the general error message dialog.
	''' </summary>
	''' <param name="ex">Exception passed from error</param>
	''' <param name="RoutineName">Routine that generated the error.</param>
	Public Sub GeneralErrorRoutine(ByVal ex As Exception, ByVal RoutineName As String)
		Dim newError = New ErrorMessageClass
		With newError
			'this is a special case where the error message is a command
			If RoutineName = "PublicRoutinesModuleOptionStrickOff: UpdateDataSetReactantData Out of Memory Error" Then
				.ErrorMessage = "Important!! Read this!! To avoid loosing Data, Click End, restart GALRIDEX, go to this record and select ""Restore Reactants..."" from the Data Control menu."
			Else
				.ErrorMessage = ex.Message
			End If
			' Title example: RoutineName AddNewField_Click gives "GALRIDEX: AddNewField_Click
			' Error".
			.FormText = "GALRIDEX: " & RoutineName & " Error"
			.ShowDialogForm()

		End With
	End Sub

	''' <summary>
	''' LaunchApp Menu has been redefined in the configuration form 
	''' undate the menu dynamically.
	''' </summary>
	Public Sub LaunchAppsMenuSet()
		Dim Shcut As Shortcut
		Dim Frm As mdiOpeningForm = MainForm
		' The rebuild runs only when the flag is set, and the flag is cleared at the end, so
		' repeated calls without a configuration change leave the menu alone.
		If ChangeLaunchAppMenu = True Then
			NoOfLaunchAppMenuItems = ConfigurationValuesToSave.NoOfLaunchApps

			Dim Name As String

			' Remove Previous Launch App items before updating the number of items
			For i As Integer = (NoOfLaunchAppMenuItemsToRemove - 1) To 0 Step -1
				Frm.mnsFileLaunchApp.DropDownItems.RemoveAt(i)
			Next

			' VB array bounds make this hold NoOfLaunchAppMenuItems + 1 slots; only indexes 0
			' through NoOfLaunchAppMenuItems - 1 are filled.
			Dim LaunchAppMenuItem(NoOfLaunchAppMenuItems) As ToolStripMenuItem

			For x As Integer = 0 To (NoOfLaunchAppMenuItems - 1)
				' Items 1 to 7 get Shift+F1 and then Shift+F3 through Shift+F8, skipping Shift+F2;
				' item 8 onward gets no shortcut.
				Select Case x + 1
					Case 1
						Shcut = Shortcut.ShiftF1
					Case 2
						Shcut = Shortcut.ShiftF3
					Case 3
						Shcut = Shortcut.ShiftF4
					Case 4
						Shcut = Shortcut.ShiftF5
					Case 5
						Shcut = Shortcut.ShiftF6
					Case 6
						Shcut = Shortcut.ShiftF7
					Case 7
						Shcut = Shortcut.ShiftF8
					Case Else
						Shcut = Shortcut.None
				End Select
				' The configuration arrays are read from index 1, hence x + 1.
				Name = ConfigurationValuesToSave.LaunchAppMenuText(x + 1)
				LaunchAppMenuItem(x) = New ToolStripMenuItem(Name, Nothing, AddressOf LaunchApp_Click)
				' The Shortcut value is cast to Keys for the ToolStrip property.
				LaunchAppMenuItem(x).ShortcutKeys = CType(Shcut, Keys)
				Frm.mnsFileLaunchApp.DropDownItems.Add(LaunchAppMenuItem(x))
			Next
			' Remembering this count lets the next rebuild remove exactly the items added here.
			NoOfLaunchAppMenuItemsToRemove = NoOfLaunchAppMenuItems
			ChangeLaunchAppMenu = False
		End If
		Frm = Nothing
	End Sub

	''' <summary>
	''' The code to launch a requested application.
	''' </summary>
	''' <param name="sender">Sender of the event call</param>
	''' <param name="e">EventArgs</param>
	Public Sub LaunchApp_Click(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim senderMenu As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
		Dim Name As String = senderMenu.Text
		Dim FileName As String = Nothing
		Dim AppMenuNo As Integer = ConfigurationValuesToSave.NoOfLaunchApps

		'Find the filename that needs to be launched.
		For x As Integer = 1 To AppMenuNo
			' The caption is the only link back to the path; the loop does not stop at a match, so
			' with duplicate captions the last one wins, and with no match FileName stays Nothing.
			If ConfigurationValuesToSave.LaunchAppMenuText(x) = Name Then
				FileName = ConfigurationValuesToSave.LaunchAppFullPath(x)
			End If
		Next
		Try
			Shell(FileName, AppWinStyle.NormalFocus) 'Lauch file in normal mode and set the focus on the program just launched.
		Catch ex As System.IO.FileNotFoundException
			' A missing executable gets its own message pointing to the configuration dialog;
			' other failures use the general error dialog.
			MessageBox.Show("Exacutable file not found. Check the Launch Applications Tab in the Set Configuration Dialog Box.", _
																"GALRIDEX Launch Applications Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

		Catch ex As Exception
			Dim newError = New ErrorMessageClass
			With newError
				.ErrorMessage = ex.Message
				.FormText = "GALRIDEX: LaunchApp_Click Error"
				.ShowDialogForm()

			End With
		End Try


	End Sub

	''' <summary>
	''' Backup the reactan data to a file.
	''' </summary>
	Public Sub WriteReactants_ProductsToFile()

		'Open text file
		' The backups go to the user's documents folder, which a normal user can write to.
		Dim docs As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
		' Four files: reactants with the base values, products, and the experimental text in plain
		' and RTF form.
		Dim reaFilePath As String = docs & "\Reactants_Backup.txt"
		Dim proFilePath As String = docs & "\Products_Backup.txt"
		Dim expFilePath As String = docs & "\Experimental_Backup.txt"
		Dim expRTFFilePath As String = docs & "\ExperimentalRTF_Backup.txt"

		Dim outstring As New System.Text.StringBuilder
		Dim outstringPro As New System.Text.StringBuilder

		' These instances only supply the types for reflection and then serve as loop variables.
		Dim rea As New ReactantClass.Reactant
		Dim prop As New ProductClass.Product

		Dim classType As Type = rea.GetType
		Dim classTypeRead As Type = prop.GetType

		Dim fieldInfo() As System.Reflection.PropertyInfo = classType.GetProperties()
		Dim fieldInfoRAP() As System.Reflection.PropertyInfo = classTypeRead.GetProperties()
		' The reactant file starts with a header of count, base amount, volume-not-weight flag,
		' base index and reaction name, each followed by the separator line.
		outstring.AppendLine(CStr(Reactants.Count))
		outstring.AppendLine("= = = = = =")
		outstring.AppendLine(BaseValue.Amount)
		outstring.AppendLine("= = = = = =")
		outstring.AppendLine(CStr(BaseValue.BaseValueVolNotWeight))
		outstring.AppendLine("= = = = = =")
		outstring.AppendLine(CStr(BaseValue.Index))
		outstring.AppendLine("= = = = = =")
		outstring.AppendLine(ReactionData.CurrReactionName)
		outstring.AppendLine("= = = = = =")
		' The restore item is enabled only once a named reaction has been backed up, and its
		' caption names it, e.g. "Restore Reactants for R1".
		If ReactionData.CurrReactionName = "" Then
			MainForm.mnsDataConRestoreReactants.Enabled = False
		Else
			MainForm.mnsDataConRestoreReactants.Enabled = True
			MainForm.mnsDataConRestoreReactants.Text = "Restore Reactants for " & ReactionData.CurrReactionName
		End If

		For Each rea In Reactants

			' Each public property of each reactant becomes three lines: property name, value as
			' text, separator; a reactant with 20 properties adds 60 lines.
			For Each p As System.Reflection.PropertyInfo In fieldInfo
				outstring.AppendLine(p.Name)
				outstring.AppendLine(CStr(p.GetValue(rea, Nothing)))
				outstring.AppendLine("= = = = = =")
			Next

		Next

		' The product file has only the count header before the same three-line blocks.
		outstringPro.AppendLine(CStr(Products.Count))
		outstringPro.AppendLine("= = = = = =")
		For Each prop In Products

			For Each p As System.Reflection.PropertyInfo In fieldInfoRAP
				outstringPro.AppendLine(p.Name)
				outstringPro.AppendLine(CStr(p.GetValue(prop, Nothing)))
				outstringPro.AppendLine("= = = = = =")
			Next

		Next
		' Each backup file sits in the documents folder and is overwritten on every call.
		Using writer As New IO.StreamWriter(reaFilePath)
			writer.Write(outstring.ToString)
		End Using
		Using writer As New IO.StreamWriter(proFilePath)
			writer.Write(outstringPro.ToString)
		End Using

		Using writer As New IO.StreamWriter(expFilePath)
			' The experimental text is written as held in ReactionData, the plain text and RTF
			' that AddNewField_Click refreshes.
			writer.Write(ReactionData.Experimental)
		End Using
		Using writer As New IO.StreamWriter(expRTFFilePath)
			writer.Write(ReactionData.ExperimentalRTF)
		End Using
	End Sub

End Module
