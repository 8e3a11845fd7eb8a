''' <summary>
''' A control array of text boxes placed on the host form. Each new box's Tag is its one-based
''' number.
''' </summary>
Public Class ArrayTextBoxClass
    Inherits CollectionBase

    Private ReadOnly HostForm As Form

    Public Sub New(ByVal host As Form)
        HostForm = host
    End Sub

    Public Function AddNewTextBox() As TextBox
        Dim aTextBox As New TextBox
        Me.List.Add(aTextBox)
        HostForm.Controls.Add(aTextBox)
        aTextBox.Tag = Me.Count
        Return aTextBox
    End Function

    Default Public ReadOnly Property Item(ByVal Index As Integer) As TextBox
        Get
            Return CType(Me.List.Item(Index), TextBox)
        End Get
    End Property
End Class
