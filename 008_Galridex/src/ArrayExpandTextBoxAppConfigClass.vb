''' <summary>
''' The .EXE path boxes of the launch-apps tab (SetConfigurationForm.tbApplications). Each box's
''' Enter is raised as this array's Enter with the box as sender.
''' </summary>
Public Class ArrayExpandTextBoxAppConfigClass
    Inherits CollectionBase

    Private ReadOnly HostForm As SetConfigurationForm

    Public Event Enter(ByVal sender As Object, ByVal e As System.EventArgs)

    Public Sub New(ByVal host As SetConfigurationForm)
        HostForm = host
    End Sub

    Public Function AddNewExpandTextBox() As ExpandTextBox.ExpandTextBox
        Dim aExpandTextBox As New ExpandTextBox.ExpandTextBox
        Me.List.Add(aExpandTextBox)
        HostForm.tbApplications.Controls.Add(aExpandTextBox)
        aExpandTextBox.Tag = Me.Count
        AddHandler aExpandTextBox.Enter, AddressOf EnterHandler
        Return aExpandTextBox
    End Function

    Default Public ReadOnly Property Item(ByVal Index As Integer) As ExpandTextBox.ExpandTextBox
        Get
            Return CType(Me.List.Item(Index), ExpandTextBox.ExpandTextBox)
        End Get
    End Property

    Private Sub EnterHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        RaiseEvent Enter(sender, e)
    End Sub
End Class
