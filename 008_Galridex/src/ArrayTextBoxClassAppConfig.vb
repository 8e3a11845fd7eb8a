''' <summary>
''' The menu-text boxes of the launch-apps tab (SetConfigurationForm.tbApplications). Each box's
''' Enter is raised as this array's Enter with the box as sender.
''' </summary>
Public Class ArrayTextBoxClassAppConfig
    Inherits CollectionBase

    Private ReadOnly HostForm As SetConfigurationForm

    Public Event Enter(ByVal sender As Object, ByVal e As System.EventArgs)

    Public Sub New(ByVal host As SetConfigurationForm)
        HostForm = host
    End Sub

    Public Function AddNewTextBox() As TextBox
        Dim aTextBox As New TextBox
        Me.List.Add(aTextBox)
        HostForm.tbApplications.Controls.Add(aTextBox)
        aTextBox.Tag = Me.Count
        AddHandler aTextBox.Enter, AddressOf EnterHandler
        Return aTextBox
    End Function

    Default Public ReadOnly Property Item(ByVal Index As Integer) As TextBox
        Get
            Return CType(Me.List.Item(Index), TextBox)
        End Get
    End Property

    Private Sub EnterHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        RaiseEvent Enter(sender, e)
    End Sub
End Class
