''' <summary>
''' Edit > Significant Figures: the current record's significant figures for weights and moles,
''' reactant volumes and solution amounts, and solvent amounts (Reactions.[Reactant/Density/Solvent
''' SigFig]). OK stores a change in ReactionData, marks the record changed and recalculates.
''' </summary>
Public Class SignificantFigures

    Private Sub SignificantFigures_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A record without stored figures reads 0, which shows as the lowest figure allowed.
        nudWeightMoles.Value = Math.Min(Math.Max(ReactionData.ReactantSigFig, nudWeightMoles.Minimum), nudWeightMoles.Maximum)
        nudReaVolumes.Value = Math.Min(Math.Max(ReactionData.DensitySigFig, nudReaVolumes.Minimum), nudReaVolumes.Maximum)
        nudSolvent.Value = Math.Min(Math.Max(ReactionData.SolventSigFig, nudSolvent.Minimum), nudSolvent.Maximum)
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If ReactionData.ReactantSigFig <> nudWeightMoles.Value Or ReactionData.DensitySigFig <> nudReaVolumes.Value _
           Or ReactionData.SolventSigFig <> nudSolvent.Value Then
            ReactionData.ReactantSigFig = CInt(nudWeightMoles.Value)
            ReactionData.DensitySigFig = CInt(nudReaVolumes.Value)
            ReactionData.SolventSigFig = CInt(nudSolvent.Value)
            DataChanged = True
            MainForm.cmdOK_Click(Nothing, Nothing)
        End If
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

End Class
