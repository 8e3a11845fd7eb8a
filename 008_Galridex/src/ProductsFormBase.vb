' A Windows Forms window with an OK button and five labels, declared WithEvents so handlers can
' attach through Handles clauses. The constructor calls InitializeComponent, and Dispose frees the
' components container before the base form's own cleanup.
Partial Public Class ProductsFormBase
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents lblzNameLabel6 As System.Windows.Forms.Label
    Friend WithEvents lblzNameLabel5 As System.Windows.Forms.Label
    Friend WithEvents lblzNameLabel4 As System.Windows.Forms.Label
    Friend WithEvents lblzNameLabel3 As System.Windows.Forms.Label
    Friend WithEvents lblzNameLabel2 As System.Windows.Forms.Label

    Private OKButtonRoutineFirst As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only an explicit Dispose call, where disposing is True, releases the container; the base
        ' Dispose on the next steps still runs in every case.
        If disposing Then
            If (Not components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
