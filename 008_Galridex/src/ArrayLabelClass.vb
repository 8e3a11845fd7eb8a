''' <summary>
''' A control array of labels placed on the host form. Each new label's Tag is its one-based
''' number, and its Click is raised as this array's Click with the label as sender.
''' </summary>
Public Class ArrayLabelClass
    Inherits CollectionBase

    Private ReadOnly HostForm As Form

    Public Event Click(ByVal sender As Object, ByVal e As System.EventArgs)

    Public Sub New(ByVal host As Form)
        HostForm = host
    End Sub

    Public Function AddNewLabel() As Label
        Dim aLabel As New Label
        Me.List.Add(aLabel)
        HostForm.Controls.Add(aLabel)
        aLabel.Tag = Me.Count
        AddHandler aLabel.Click, AddressOf ClickHandler
        Return aLabel
    End Function

    Default Public ReadOnly Property Item(ByVal Index As Integer) As Label
        Get
            Return CType(Me.List.Item(Index), Label)
        End Get
    End Property

    Private Sub ClickHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        RaiseEvent Click(sender, e)
    End Sub
End Class
