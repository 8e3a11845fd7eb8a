''' <summary>
''' Edit > Input Solvent Volume/Weight and the solvent amount label: the solvent amount of one
''' reactant row, and whether that amount follows (is bound to) the weight of a reactant. The
''' caller (SolventInput) fills the boxes before ShowDialog and reads them after OK.
''' </summary>
Public Class InputSolventVolume

    ''' <summary>
    ''' The reactant the solvent is bound to, counting from 1. It can be set to any entered
    ''' reactant or to the row the dialog opened with.
    ''' </summary>
    Public Property BindToReactantNumber() As Integer
        Get
            Return CInt(nudBindToReactant.Value)
        End Get
        Set(ByVal value As Integer)
            nudBindToReactant.Maximum = Math.Max(Math.Max(Reactants.Count, value), 1)
            nudBindToReactant.Value = Math.Max(value, 1)
        End Set
    End Property

    Public Sub BindToReactantText(ByVal ReactantNo As Integer)
        lblBindToReactant.Text = "The solvent amount follows the weight of Reactant " & CStr(ReactantNo) & "."
    End Sub

    Private Sub nudBindToReactant_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudBindToReactant.ValueChanged
        BindToReactantText(CInt(nudBindToReactant.Value))
    End Sub

    Private Sub opYes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opYes.CheckedChanged, opNo.CheckedChanged
        nudBindToReactant.Enabled = opYes.Checked
        lblBindToReactant.Visible = opYes.Checked
    End Sub

End Class
