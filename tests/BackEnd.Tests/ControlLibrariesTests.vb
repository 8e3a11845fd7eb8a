Imports System.Reflection

Public Class ControlLibrariesTests

    ''' <summary>
    ''' Looks the method up on Control, so the name must be a Control member taking one EventArgs
    ''' argument. MethodInfo.Invoke still dispatches virtually, so the target's own override runs,
    ''' just as when the event is raised normally.
    ''' </summary>
    Private Shared Sub RaiseProtected(ByVal target As Control, ByVal method As String, ByVal args As EventArgs)
        GetType(Control).GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, New Object() {args})
    End Sub

    Private Shared Function InnerRichTextBox(ByVal stb As ScriptTextBox.ScriptTextBox) As RichTextBox
        ' The script box keeps its RichTextBox among its child controls. First throws if there is
        ' none, which fails the test at once.
        Return stb.Controls.OfType(Of RichTextBox)().First()
    End Function

    <Fact>
    Public Sub ScriptTextBox_SubscriptsDigitsAsTypedAndOnConvert()
        Using stb As New ScriptTextBox.ScriptTextBox()
            Dim rtb As RichTextBox = InnerRichTextBox(stb)
            ' Mono keeps no pending caret format, so the typed key lands on a selected character.
            rtb.Text = "H2O"
            ' The typed key replaces the selected "2", so afterwards SelectionFont shows whether
            ' the subscript size was applied to the typed character.
            rtb.Select(1, 1)
            RaiseProtected(rtb, "OnKeyPress", New KeyPressEventArgs("2"c))
            Assert.Equal(stb.SubscriptFontSize, rtb.SelectionFont.Size)

            rtb.Text = "C6H6"
            ' Start 0 and length 4 cover all of "C6H6". In RTF, \fs gives the font size in
            ' half-points, so a digit must be written right after a 7-point size.
            stb.ConvertSelectedToSubscript(0, 4, rtb)
            Assert.Contains("\fs14 6", rtb.Rtf)
        End Using
    End Sub

    ''' <summary>A key as the window system gives it: key down, its character, key up.</summary>
    Private Shared Sub TypeKey(ByVal box As Control, ByVal key As Char)
        ' The method is taken from RichTextBox, so box must be a RichTextBox or a subclass.
        ' Reading box.Handle creates the window handle if it does not exist yet.
        Dim WndProc As MethodInfo = GetType(RichTextBox).GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic)
        ' Only the middle message (&H102) carries the character itself. The down and up messages
        ' carry Char.ToUpper of it as the key code, and backspace, code 8, is unchanged by
        ' ToUpper.
        For Each Msg As Integer In {&H100, &H102, &H101}
            WndProc.Invoke(box, New Object() {Message.Create(box.Handle, Msg, New IntPtr(If(Msg = &H102, AscW(key), AscW(Char.ToUpper(key)))), IntPtr.Zero)})
        Next
    End Sub

    <Fact>
    Public Sub ScriptTextBox_TypingThenDeletingLeavesTheTextWithNoException()
        Dim Errors As New List(Of Exception)
        ' Exceptions thrown in the control's event or paint handlers go to
        ' Application.ThreadException rather than to the test. They are gathered here and checked
        ' only after the handler has been removed.
        Dim Handler As New Threading.ThreadExceptionEventHandler(Sub(s, e) Errors.Add(e.Exception))
        AddHandler Application.ThreadException, Handler
        Using Host As New Form(), stb As New ScriptTextBox.ScriptTextBox()
            Host.Controls.Add(stb)
            Host.Show()
            Dim rtb As RichTextBox = InnerRichTextBox(stb)
            ' "H2O" followed by two backspaces deletes the "O" and then the "2", leaving "H".
            For Each Key As Char In "H2O" & ChrW(8) & ChrW(8)
                TypeKey(rtb, Key)
                ' Refresh paints after every key, so an error raised while drawing the subscripted
                ' text surfaces inside the loop.
                rtb.Refresh()
            Next
            Assert.Equal("H", stb.Text)
        End Using
        RemoveHandler Application.ThreadException, Handler
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub ExpandTextBox_MarkerRaisesDataIndicatorClickOnlyWhenShown()
        Using etb As New ExpandTextBox.ExpandTextBox()
            Dim clicks As Integer = 0
            AddHandler etb.DataIndicator_Click, Sub(s, e) clicks += 1
            Dim marker As PictureBox = etb.Controls.OfType(Of PictureBox)().First()
            etb.Text = "short"
            ' With short text, a click on the marker must raise nothing.
            RaiseProtected(marker, "OnClick", EventArgs.Empty)
            Assert.Equal(0, clicks)
            ' Two hundred wide characters make the indicator visible, which is checked before the
            ' click is repeated.
            etb.Text = New String("W"c, 200)
            Assert.True(etb.DataIndicatorVisible)
            RaiseProtected(marker, "OnClick", EventArgs.Empty)
            Assert.Equal(1, clicks)
        End Using
    End Sub

    <Fact>
    Public Sub Markers_OnAScaledForm_ShowInTheBoxCornerAndAClickRaisesDataIndicatorClick()
        Dim Clicks As Integer = 0
        Using Host As New Form(), etb As New ExpandTextBox.ExpandTextBox(), stb As New ScriptTextBox.ScriptTextBox()
            AddHandler etb.DataIndicator_Click, Sub(s, e) Clicks += 1
            AddHandler stb.DataIndicator_Click, Sub(s, e) Clicks += 1
            ' Laid out as the program's designers do, scaled to the screen's font.
            Host.SuspendLayout()
            Host.AutoScaleDimensions = New SizeF(6.0!, 13.0!)
            Host.AutoScaleMode = AutoScaleMode.Font
            stb.Top = 40
            Host.Controls.AddRange({etb, stb})
            Host.ResumeLayout(False)
            Host.Show()
            ' Box is typed Object, so Text, Width, GetChildAtPoint and Controls are resolved late
            ' on each control's own type.
            For Each Box As Object In {etb, stb}
                Box.Text = New String("W"c, 200)
                ' A point two pixels inside the bottom-right corner must hit the child named
                ' picDataIndicator, even after the form has been scaled.
                Dim Marker As Control = Box.GetChildAtPoint(New Point(Box.Width - 2, Box.Height - 2))
                Assert.Same(Box.Controls("picDataIndicator"), Marker)
                Assert.Equal(255, CInt(CType(CType(Marker, PictureBox).Image, Bitmap).GetPixel(3, 3).A)) ' seen after MakeTransparent
                RaiseProtected(Marker, "OnClick", EventArgs.Empty)
            Next
        End Using
        ' One click on each box's marker, so the two handlers together count 2.
        Assert.Equal(2, Clicks)
    End Sub

    <Fact>
    Public Sub FENNODEX201_AlphaNameAndQuotes()
        Dim names As New FENNODEX201.StringRoutinesClass()
        Assert.Equal("Butanol, 2-", names.GetAlphaName("2-Butanol"))
        Assert.Equal("Butanol, tert-", names.GetAlphaName("tert-Butanol"))
        ' A digit after a prefix with no "-" later in the name: the scan must end.
        Dim Spaced = Threading.Tasks.Task.Run(Function() names.GetAlphaName("tert-2 Butanol"))
        Assert.True(Spaced.Wait(10000))
        Assert.Equal("2 Butanol, tert-", Spaced.Result)
        ' Doubling the apostrophe is how a single quote is written inside a SQL string literal.
        Assert.Equal("O''Brien", New FENNODEX201.SearchRoutinesClass().HandleQuotes("O'Brien"))
    End Sub

    Private Shared Function OpenExpanderForm() As Form
        ' Last takes the newest form of that name, so a form left open by an earlier ShowForm is
        ' not picked.
        Return Application.OpenForms.Cast(Of Form)().Last(Function(f) f.Name = "BoxExpanderForm")
    End Function

    <Fact>
    Public Sub BoxExpander_HandsBackEditedValueOnOkAndNothingOnCancel()
        Dim expander As New BoxExpander.BoxExpander()
        Dim raised As Integer = 0
        AddHandler expander.BoxExpanderFormOK_Click, Sub(s, e) raised += 1
        Dim sender As New TextBox()
        expander.InputBoxType = BoxExpander.BoxExpander.BoxType.NameBox
        expander.InputValue = "Ethanol"
        expander.SenderObject = sender

        ' ShowForm returns while the form is still open, which lets the test edit its box and
        ' press its button.
        expander.ShowForm()
        Dim form As Form = OpenExpanderForm()
        Dim box As TextBox = form.Controls.OfType(Of TextBox)().First()
        Assert.Equal("Ethanol", box.Text)
        box.Text = "Methanol"
        form.Controls.OfType(Of Button)().First(Function(b) b.Name = "cmdOK").PerformClick()
        Assert.Equal(1, raised)
        Assert.Equal("Methanol", expander.OutputValue)
        Assert.Same(sender, expander.SenderObject)
        Assert.Equal(BoxExpander.BoxExpander.BoxType.NameBox, expander.InputBoxType)

        expander.InputValue = "Water"
        expander.ShowForm()
        form = OpenExpanderForm()
        ' Cancel raises no event and leaves OutputValue at the value accepted by OK above.
        form.Controls.OfType(Of Button)().First(Function(b) b.Name = "cmdCancel").PerformClick()
        Assert.Equal(1, raised)
        Assert.Equal("Methanol", expander.OutputValue)
    End Sub

End Class
