''' <summary>
''' A control array of check boxes placed on the host form. Each new box's Tag is its one-based
''' number, and its CheckedChanged is raised as this array's CheckedChanged with the box as sender.
''' </summary>
Public Class ArrayCheckBoxClass
    Inherits CollectionBase

    Private ReadOnly HostForm As Form

    Public Event CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    Public Sub New(ByVal host As Form)
        HostForm = host
    End Sub

    Public Function AddNewCheckBox() As CheckBox
        Dim aCheckBox As New CheckBox
        Me.List.Add(aCheckBox)
        HostForm.Controls.Add(aCheckBox)
        aCheckBox.Tag = Me.Count
        AddHandler aCheckBox.CheckedChanged, AddressOf CheckedChangedHandler
        Return aCheckBox
    End Function

    Default Public ReadOnly Property Item(ByVal Index As Integer) As CheckBox
        Get
            Return CType(Me.List.Item(Index), CheckBox)
        End Get
    End Property

    Private Sub CheckedChangedHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        RaiseEvent CheckedChanged(sender, e)
    End Sub
End Class
