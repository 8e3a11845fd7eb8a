''' <summary>
''' Shows an error message in a modal dialog whose caption is FormText.
''' </summary>
Public Class ErrorMessageClass

    Private m_ErrorMessage As String = ""
    Private m_FormText As String = "GALRIDEX Error"

    Public Property ErrorMessage() As String
        Get
            Return m_ErrorMessage
        End Get
        Set(ByVal Value As String)
            m_ErrorMessage = Value
        End Set
    End Property

    Public Property FormText() As String
        Get
            Return m_FormText
        End Get
        Set(ByVal Value As String)
            m_FormText = Value
        End Set
    End Property

    ''' <summary>
    ''' The dialog is built in code on each call. ShowDialog blocks until the dialog closes, and the
    ''' Using block then disposes the form together with the text box and button it holds.
    ''' </summary>
    Public Sub ShowDialogForm()
        Using ErrorForm As New Form
            Dim txtMessage As New TextBox
            Dim cmdOK As New Button
            ErrorForm.Name = "ErrorMessageForm"
            ErrorForm.Text = m_FormText
            ErrorForm.ClientSize = New Size(420, 180)
            ErrorForm.FormBorderStyle = FormBorderStyle.FixedDialog
            ErrorForm.StartPosition = FormStartPosition.CenterScreen
            ErrorForm.MaximizeBox = False
            ErrorForm.MinimizeBox = False
            txtMessage.Name = "txtErrorMessage"
            txtMessage.Multiline = True
            txtMessage.ReadOnly = True
            txtMessage.ScrollBars = ScrollBars.Vertical
            ' The box spans x 12 to 408 of the 420-wide client, leaving 12 pixel margins. The
            ' button, 80 wide at x 170, is centred because (420 - 80) / 2 = 170.
            txtMessage.SetBounds(12, 12, 396, 120)
            txtMessage.Text = m_ErrorMessage
            cmdOK.Name = "cmdOK"
            cmdOK.Text = "OK"
            ' Clicking the button sets the modal form's DialogResult, which closes it; as
            ' AcceptButton, Return does the same.
            cmdOK.DialogResult = DialogResult.OK
            cmdOK.SetBounds(170, 142, 80, 26)
            ErrorForm.Controls.Add(txtMessage)
            ErrorForm.Controls.Add(cmdOK)
            ErrorForm.AcceptButton = cmdOK
            ErrorForm.ShowDialog()
        End Using
    End Sub

End Class
