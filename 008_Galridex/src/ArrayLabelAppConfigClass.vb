''' <summary>
''' The row labels of the launch-apps tab (SetConfigurationForm.tbApplications).
''' </summary>
Public Class ArrayLabelAppConfigClass
    Inherits CollectionBase

    Private ReadOnly HostForm As SetConfigurationForm

    Public Sub New(ByVal host As SetConfigurationForm)
        HostForm = host
    End Sub

    ''' <summary>
    ''' The label is added to the list before Tag is set, so Tag holds the one-based count; the
    ''' third label gets 3. It goes on the tbApplications tab, not on the form itself.
    ''' </summary>
    Public Function AddNewLabel() As Label
        Dim aLabel As New Label
        Me.List.Add(aLabel)
        HostForm.tbApplications.Controls.Add(aLabel)
        aLabel.Tag = Me.Count
        Return aLabel
    End Function

    ''' <summary>
    ''' Index is zero-based, so Item(Tag - 1) returns a label.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal Index As Integer) As Label
        Get
            Return CType(Me.List.Item(Index), Label)
        End Get
    End Property
End Class
