<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FindLists
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblList1 As System.Windows.Forms.Label
    Friend WithEvents txtDescription1 As System.Windows.Forms.TextBox
    Friend WithEvents cmdRunQuery1 As System.Windows.Forms.Button
    Friend WithEvents cmdFindFirst1 As System.Windows.Forms.Button
    Friend WithEvents cmdFindPrev1 As System.Windows.Forms.Button
    Friend WithEvents cmdFindNext1 As System.Windows.Forms.Button
    Friend WithEvents cmdFindLast1 As System.Windows.Forms.Button
    Friend WithEvents lblNav1 As System.Windows.Forms.Label
    Friend WithEvents cmdSave1 As System.Windows.Forms.Button
    Friend WithEvents cmdRead1 As System.Windows.Forms.Button
    Friend WithEvents cmdTable1 As System.Windows.Forms.Button
    Friend WithEvents lblList2 As System.Windows.Forms.Label
    Friend WithEvents txtDescription2 As System.Windows.Forms.TextBox
    Friend WithEvents cmdRunQuery2 As System.Windows.Forms.Button
    Friend WithEvents cmdFindFirst2 As System.Windows.Forms.Button
    Friend WithEvents cmdFindPrev2 As System.Windows.Forms.Button
    Friend WithEvents cmdFindNext2 As System.Windows.Forms.Button
    Friend WithEvents cmdFindLast2 As System.Windows.Forms.Button
    Friend WithEvents lblNav2 As System.Windows.Forms.Label
    Friend WithEvents cmdSave2 As System.Windows.Forms.Button
    Friend WithEvents cmdRead2 As System.Windows.Forms.Button
    Friend WithEvents cmdTable2 As System.Windows.Forms.Button
    Friend WithEvents lblList3 As System.Windows.Forms.Label
    Friend WithEvents txtDescription3 As System.Windows.Forms.TextBox
    Friend WithEvents cmdRunQuery3 As System.Windows.Forms.Button
    Friend WithEvents cmdFindFirst3 As System.Windows.Forms.Button
    Friend WithEvents cmdFindPrev3 As System.Windows.Forms.Button
    Friend WithEvents cmdFindNext3 As System.Windows.Forms.Button
    Friend WithEvents cmdFindLast3 As System.Windows.Forms.Button
    Friend WithEvents lblNav3 As System.Windows.Forms.Label
    Friend WithEvents cmdSave3 As System.Windows.Forms.Button
    Friend WithEvents cmdRead3 As System.Windows.Forms.Button
    Friend WithEvents cmdTable3 As System.Windows.Forms.Button
    Friend WithEvents lblList4 As System.Windows.Forms.Label
    Friend WithEvents txtDescription4 As System.Windows.Forms.TextBox
    Friend WithEvents cmdRunQuery4 As System.Windows.Forms.Button
    Friend WithEvents cmdFindFirst4 As System.Windows.Forms.Button
    Friend WithEvents cmdFindPrev4 As System.Windows.Forms.Button
    Friend WithEvents cmdFindNext4 As System.Windows.Forms.Button
    Friend WithEvents cmdFindLast4 As System.Windows.Forms.Button
    Friend WithEvents lblNav4 As System.Windows.Forms.Label
    Friend WithEvents cmdSave4 As System.Windows.Forms.Button
    Friend WithEvents cmdRead4 As System.Windows.Forms.Button
    Friend WithEvents cmdTable4 As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblList1 = New System.Windows.Forms.Label()
        Me.txtDescription1 = New System.Windows.Forms.TextBox()
        Me.cmdRunQuery1 = New System.Windows.Forms.Button()
        Me.cmdFindFirst1 = New System.Windows.Forms.Button()
        Me.cmdFindPrev1 = New System.Windows.Forms.Button()
        Me.cmdFindNext1 = New System.Windows.Forms.Button()
        Me.cmdFindLast1 = New System.Windows.Forms.Button()
        Me.lblNav1 = New System.Windows.Forms.Label()
        Me.cmdSave1 = New System.Windows.Forms.Button()
        Me.cmdRead1 = New System.Windows.Forms.Button()
        Me.cmdTable1 = New System.Windows.Forms.Button()
        Me.lblList2 = New System.Windows.Forms.Label()
        Me.txtDescription2 = New System.Windows.Forms.TextBox()
        Me.cmdRunQuery2 = New System.Windows.Forms.Button()
        Me.cmdFindFirst2 = New System.Windows.Forms.Button()
        Me.cmdFindPrev2 = New System.Windows.Forms.Button()
        Me.cmdFindNext2 = New System.Windows.Forms.Button()
        Me.cmdFindLast2 = New System.Windows.Forms.Button()
        Me.lblNav2 = New System.Windows.Forms.Label()
        Me.cmdSave2 = New System.Windows.Forms.Button()
        Me.cmdRead2 = New System.Windows.Forms.Button()
        Me.cmdTable2 = New System.Windows.Forms.Button()
        Me.lblList3 = New System.Windows.Forms.Label()
        Me.txtDescription3 = New System.Windows.Forms.TextBox()
        Me.cmdRunQuery3 = New System.Windows.Forms.Button()
        Me.cmdFindFirst3 = New System.Windows.Forms.Button()
        Me.cmdFindPrev3 = New System.Windows.Forms.Button()
        Me.cmdFindNext3 = New System.Windows.Forms.Button()
        Me.cmdFindLast3 = New System.Windows.Forms.Button()
        Me.lblNav3 = New System.Windows.Forms.Label()
        Me.cmdSave3 = New System.Windows.Forms.Button()
        Me.cmdRead3 = New System.Windows.Forms.Button()
        Me.cmdTable3 = New System.Windows.Forms.Button()
        Me.lblList4 = New System.Windows.Forms.Label()
        Me.txtDescription4 = New System.Windows.Forms.TextBox()
        Me.cmdRunQuery4 = New System.Windows.Forms.Button()
        Me.cmdFindFirst4 = New System.Windows.Forms.Button()
        Me.cmdFindPrev4 = New System.Windows.Forms.Button()
        Me.cmdFindNext4 = New System.Windows.Forms.Button()
        Me.cmdFindLast4 = New System.Windows.Forms.Button()
        Me.lblNav4 = New System.Windows.Forms.Label()
        Me.cmdSave4 = New System.Windows.Forms.Button()
        Me.cmdRead4 = New System.Windows.Forms.Button()
        Me.cmdTable4 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblList1
        '
        Me.lblList1.Location = New System.Drawing.Point(4, 12)
        Me.lblList1.Name = "lblList1"
        Me.lblList1.Size = New System.Drawing.Size(44, 20)
        Me.lblList1.TabIndex = 0
        Me.lblList1.Text = "List 1"
        '
        'txtDescription1
        '
        Me.txtDescription1.Location = New System.Drawing.Point(50, 8)
        Me.txtDescription1.Name = "txtDescription1"
        Me.txtDescription1.Size = New System.Drawing.Size(130, 20)
        Me.txtDescription1.TabIndex = 1
        '
        'cmdRunQuery1
        '
        Me.cmdRunQuery1.Location = New System.Drawing.Point(184, 8)
        Me.cmdRunQuery1.Name = "cmdRunQuery1"
        Me.cmdRunQuery1.Size = New System.Drawing.Size(66, 23)
        Me.cmdRunQuery1.TabIndex = 2
        Me.cmdRunQuery1.Text = "Run &Query"
        '
        'cmdFindFirst1
        '
        Me.cmdFindFirst1.Location = New System.Drawing.Point(254, 8)
        Me.cmdFindFirst1.Name = "cmdFindFirst1"
        Me.cmdFindFirst1.Size = New System.Drawing.Size(24, 23)
        Me.cmdFindFirst1.TabIndex = 3
        Me.cmdFindFirst1.Text = "|<"
        '
        'cmdFindPrev1
        '
        Me.cmdFindPrev1.Location = New System.Drawing.Point(280, 8)
        Me.cmdFindPrev1.Name = "cmdFindPrev1"
        Me.cmdFindPrev1.Size = New System.Drawing.Size(24, 23)
        Me.cmdFindPrev1.TabIndex = 4
        Me.cmdFindPrev1.Text = "<"
        '
        'cmdFindNext1
        '
        Me.cmdFindNext1.Location = New System.Drawing.Point(306, 8)
        Me.cmdFindNext1.Name = "cmdFindNext1"
        Me.cmdFindNext1.Size = New System.Drawing.Size(24, 23)
        Me.cmdFindNext1.TabIndex = 5
        Me.cmdFindNext1.Text = ">"
        '
        'cmdFindLast1
        '
        Me.cmdFindLast1.Location = New System.Drawing.Point(332, 8)
        Me.cmdFindLast1.Name = "cmdFindLast1"
        Me.cmdFindLast1.Size = New System.Drawing.Size(24, 23)
        Me.cmdFindLast1.TabIndex = 6
        Me.cmdFindLast1.Text = ">|"
        '
        'lblNav1
        '
        Me.lblNav1.Location = New System.Drawing.Point(360, 12)
        Me.lblNav1.Name = "lblNav1"
        Me.lblNav1.Size = New System.Drawing.Size(70, 20)
        Me.lblNav1.TabIndex = 7
        '
        'cmdSave1
        '
        Me.cmdSave1.Location = New System.Drawing.Point(432, 8)
        Me.cmdSave1.Name = "cmdSave1"
        Me.cmdSave1.Size = New System.Drawing.Size(34, 23)
        Me.cmdSave1.TabIndex = 8
        Me.cmdSave1.Text = "Save"
        '
        'cmdRead1
        '
        Me.cmdRead1.Location = New System.Drawing.Point(468, 8)
        Me.cmdRead1.Name = "cmdRead1"
        Me.cmdRead1.Size = New System.Drawing.Size(34, 23)
        Me.cmdRead1.TabIndex = 9
        Me.cmdRead1.Text = "Read"
        '
        'cmdTable1
        '
        Me.cmdTable1.Location = New System.Drawing.Point(504, 8)
        Me.cmdTable1.Name = "cmdTable1"
        Me.cmdTable1.Size = New System.Drawing.Size(36, 23)
        Me.cmdTable1.TabIndex = 10
        Me.cmdTable1.Text = "Table"
        '
        'lblList2
        '
        Me.lblList2.Location = New System.Drawing.Point(4, 46)
        Me.lblList2.Name = "lblList2"
        Me.lblList2.Size = New System.Drawing.Size(44, 20)
        Me.lblList2.TabIndex = 11
        Me.lblList2.Text = "List 2"
        '
        'txtDescription2
        '
        Me.txtDescription2.Location = New System.Drawing.Point(50, 42)
        Me.txtDescription2.Name = "txtDescription2"
        Me.txtDescription2.Size = New System.Drawing.Size(130, 20)
        Me.txtDescription2.TabIndex = 12
        '
        'cmdRunQuery2
        '
        Me.cmdRunQuery2.Location = New System.Drawing.Point(184, 42)
        Me.cmdRunQuery2.Name = "cmdRunQuery2"
        Me.cmdRunQuery2.Size = New System.Drawing.Size(66, 23)
        Me.cmdRunQuery2.TabIndex = 13
        Me.cmdRunQuery2.Text = "Run Query"
        '
        'cmdFindFirst2
        '
        Me.cmdFindFirst2.Location = New System.Drawing.Point(254, 42)
        Me.cmdFindFirst2.Name = "cmdFindFirst2"
        Me.cmdFindFirst2.Size = New System.Drawing.Size(24, 23)
        Me.cmdFindFirst2.TabIndex = 14
        Me.cmdFindFirst2.Text = "|<"
        '
        'cmdFindPrev2
        '
        Me.cmdFindPrev2.Location = New System.Drawing.Point(280, 42)
        Me.cmdFindPrev2.Name = "cmdFindPrev2"
        Me.cmdFindPrev2.Size = New System.Drawing.Size(24, 23)
        Me.cmdFindPrev2.TabIndex = 15
        Me.cmdFindPrev2.Text = "<"
        '
        'cmdFindNext2
        '
        Me.cmdFindNext2.Location = New System.Drawing.Point(306, 42)
        Me.cmdFindNext2.Name = "cmdFindNext2"
        Me.cmdFindNext2.Size = New System.Drawing.Size(24, 23)
        Me.cmdFindNext2.TabIndex = 16
        Me.cmdFindNext2.Text = ">"
        '
        'cmdFindLast2
        '
        Me.cmdFindLast2.Location = New System.Drawing.Point(332, 42)
        Me.cmdFindLast2.Name = "cmdFindLast2"
        Me.cmdFindLast2.Size = New System.Drawing.Size(24, 23)
        Me.cmdFindLast2.TabIndex = 17
        Me.cmdFindLast2.Text = ">|"
        '
        'lblNav2
        '
        Me.lblNav2.Location = New System.Drawing.Point(360, 46)
        Me.lblNav2.Name = "lblNav2"
        Me.lblNav2.Size = New System.Drawing.Size(70, 20)
        Me.lblNav2.TabIndex = 18
        '
        'cmdSave2
        '
        Me.cmdSave2.Location = New System.Drawing.Point(432, 42)
        Me.cmdSave2.Name = "cmdSave2"
        Me.cmdSave2.Size = New System.Drawing.Size(34, 23)
        Me.cmdSave2.TabIndex = 19
        Me.cmdSave2.Text = "Save"
        '
        'cmdRead2
        '
        Me.cmdRead2.Location = New System.Drawing.Point(468, 42)
        Me.cmdRead2.Name = "cmdRead2"
        Me.cmdRead2.Size = New System.Drawing.Size(34, 23)
        Me.cmdRead2.TabIndex = 20
        Me.cmdRead2.Text = "Read"
        '
        'cmdTable2
        '
        Me.cmdTable2.Location = New System.Drawing.Point(504, 42)
        Me.cmdTable2.Name = "cmdTable2"
        Me.cmdTable2.Size = New System.Drawing.Size(36, 23)
        Me.cmdTable2.TabIndex = 21
        Me.cmdTable2.Text = "Table"
        '
        'lblList3
        '
        Me.lblList3.Location = New System.Drawing.Point(4, 80)
        Me.lblList3.Name = "lblList3"
        Me.lblList3.Size = New System.Drawing.Size(44, 20)
        Me.lblList3.TabIndex = 22
        Me.lblList3.Text = "List 3"
        '
        'txtDescription3
        '
        Me.txtDescription3.Location = New System.Drawing.Point(50, 76)
        Me.txtDescription3.Name = "txtDescription3"
        Me.txtDescription3.Size = New System.Drawing.Size(130, 20)
        Me.txtDescription3.TabIndex = 23
        '
        'cmdRunQuery3
        '
        Me.cmdRunQuery3.Location = New System.Drawing.Point(184, 76)
        Me.cmdRunQuery3.Name = "cmdRunQuery3"
        Me.cmdRunQuery3.Size = New System.Drawing.Size(66, 23)
        Me.cmdRunQuery3.TabIndex = 24
        Me.cmdRunQuery3.Text = "Run Query"
        '
        'cmdFindFirst3
        '
        Me.cmdFindFirst3.Location = New System.Drawing.Point(254, 76)
        Me.cmdFindFirst3.Name = "cmdFindFirst3"
        Me.cmdFindFirst3.Size = New System.Drawing.Size(24, 23)
        Me.cmdFindFirst3.TabIndex = 25
        Me.cmdFindFirst3.Text = "|<"
        '
        'cmdFindPrev3
        '
        Me.cmdFindPrev3.Location = New System.Drawing.Point(280, 76)
        Me.cmdFindPrev3.Name = "cmdFindPrev3"
        Me.cmdFindPrev3.Size = New System.Drawing.Size(24, 23)
        Me.cmdFindPrev3.TabIndex = 26
        Me.cmdFindPrev3.Text = "<"
        '
        'cmdFindNext3
        '
        Me.cmdFindNext3.Location = New System.Drawing.Point(306, 76)
        Me.cmdFindNext3.Name = "cmdFindNext3"
        Me.cmdFindNext3.Size = New System.Drawing.Size(24, 23)
        Me.cmdFindNext3.TabIndex = 27
        Me.cmdFindNext3.Text = ">"
        '
        'cmdFindLast3
        '
        Me.cmdFindLast3.Location = New System.Drawing.Point(332, 76)
        Me.cmdFindLast3.Name = "cmdFindLast3"
        Me.cmdFindLast3.Size = New System.Drawing.Size(24, 23)
        Me.cmdFindLast3.TabIndex = 28
        Me.cmdFindLast3.Text = ">|"
        '
        'lblNav3
        '
        Me.lblNav3.Location = New System.Drawing.Point(360, 80)
        Me.lblNav3.Name = "lblNav3"
        Me.lblNav3.Size = New System.Drawing.Size(70, 20)
        Me.lblNav3.TabIndex = 29
        '
        'cmdSave3
        '
        Me.cmdSave3.Location = New System.Drawing.Point(432, 76)
        Me.cmdSave3.Name = "cmdSave3"
        Me.cmdSave3.Size = New System.Drawing.Size(34, 23)
        Me.cmdSave3.TabIndex = 30
        Me.cmdSave3.Text = "Save"
        '
        'cmdRead3
        '
        Me.cmdRead3.Location = New System.Drawing.Point(468, 76)
        Me.cmdRead3.Name = "cmdRead3"
        Me.cmdRead3.Size = New System.Drawing.Size(34, 23)
        Me.cmdRead3.TabIndex = 31
        Me.cmdRead3.Text = "Read"
        '
        'cmdTable3
        '
        Me.cmdTable3.Location = New System.Drawing.Point(504, 76)
        Me.cmdTable3.Name = "cmdTable3"
        Me.cmdTable3.Size = New System.Drawing.Size(36, 23)
        Me.cmdTable3.TabIndex = 32
        Me.cmdTable3.Text = "Table"
        '
        'lblList4
        '
        Me.lblList4.Location = New System.Drawing.Point(4, 114)
        Me.lblList4.Name = "lblList4"
        Me.lblList4.Size = New System.Drawing.Size(44, 20)
        Me.lblList4.TabIndex = 33
        Me.lblList4.Text = "List 4"
        '
        'txtDescription4
        '
        Me.txtDescription4.Location = New System.Drawing.Point(50, 110)
        Me.txtDescription4.Name = "txtDescription4"
        Me.txtDescription4.Size = New System.Drawing.Size(130, 20)
        Me.txtDescription4.TabIndex = 34
        '
        'cmdRunQuery4
        '
        Me.cmdRunQuery4.Location = New System.Drawing.Point(184, 110)
        Me.cmdRunQuery4.Name = "cmdRunQuery4"
        Me.cmdRunQuery4.Size = New System.Drawing.Size(66, 23)
        Me.cmdRunQuery4.TabIndex = 35
        Me.cmdRunQuery4.Text = "Run Query"
        '
        'cmdFindFirst4
        '
        Me.cmdFindFirst4.Location = New System.Drawing.Point(254, 110)
        Me.cmdFindFirst4.Name = "cmdFindFirst4"
        Me.cmdFindFirst4.Size = New System.Drawing.Size(24, 23)
        Me.cmdFindFirst4.TabIndex = 36
        Me.cmdFindFirst4.Text = "|<"
        '
        'cmdFindPrev4
        '
        Me.cmdFindPrev4.Location = New System.Drawing.Point(280, 110)
        Me.cmdFindPrev4.Name = "cmdFindPrev4"
        Me.cmdFindPrev4.Size = New System.Drawing.Size(24, 23)
        Me.cmdFindPrev4.TabIndex = 37
        Me.cmdFindPrev4.Text = "<"
        '
        'cmdFindNext4
        '
        Me.cmdFindNext4.Location = New System.Drawing.Point(306, 110)
        Me.cmdFindNext4.Name = "cmdFindNext4"
        Me.cmdFindNext4.Size = New System.Drawing.Size(24, 23)
        Me.cmdFindNext4.TabIndex = 38
        Me.cmdFindNext4.Text = ">"
        '
        'cmdFindLast4
        '
        Me.cmdFindLast4.Location = New System.Drawing.Point(332, 110)
        Me.cmdFindLast4.Name = "cmdFindLast4"
        Me.cmdFindLast4.Size = New System.Drawing.Size(24, 23)
        Me.cmdFindLast4.TabIndex = 39
        Me.cmdFindLast4.Text = ">|"
        '
        'lblNav4
        '
        Me.lblNav4.Location = New System.Drawing.Point(360, 114)
        Me.lblNav4.Name = "lblNav4"
        Me.lblNav4.Size = New System.Drawing.Size(70, 20)
        Me.lblNav4.TabIndex = 40
        '
        'cmdSave4
        '
        Me.cmdSave4.Location = New System.Drawing.Point(432, 110)
        Me.cmdSave4.Name = "cmdSave4"
        Me.cmdSave4.Size = New System.Drawing.Size(34, 23)
        Me.cmdSave4.TabIndex = 41
        Me.cmdSave4.Text = "Save"
        '
        'cmdRead4
        '
        Me.cmdRead4.Location = New System.Drawing.Point(468, 110)
        Me.cmdRead4.Name = "cmdRead4"
        Me.cmdRead4.Size = New System.Drawing.Size(34, 23)
        Me.cmdRead4.TabIndex = 42
        Me.cmdRead4.Text = "Read"
        '
        'cmdTable4
        '
        Me.cmdTable4.Location = New System.Drawing.Point(504, 110)
        Me.cmdTable4.Name = "cmdTable4"
        Me.cmdTable4.Size = New System.Drawing.Size(36, 23)
        Me.cmdTable4.TabIndex = 43
        Me.cmdTable4.Text = "Table"
        '
        'FindLists
        '
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(544, 146)
        Me.Controls.Add(Me.lblList1)
        Me.Controls.Add(Me.txtDescription1)
        Me.Controls.Add(Me.cmdRunQuery1)
        Me.Controls.Add(Me.cmdFindFirst1)
        Me.Controls.Add(Me.cmdFindPrev1)
        Me.Controls.Add(Me.cmdFindNext1)
        Me.Controls.Add(Me.cmdFindLast1)
        Me.Controls.Add(Me.lblNav1)
        Me.Controls.Add(Me.cmdSave1)
        Me.Controls.Add(Me.cmdRead1)
        Me.Controls.Add(Me.cmdTable1)
        Me.Controls.Add(Me.lblList2)
        Me.Controls.Add(Me.txtDescription2)
        Me.Controls.Add(Me.cmdRunQuery2)
        Me.Controls.Add(Me.cmdFindFirst2)
        Me.Controls.Add(Me.cmdFindPrev2)
        Me.Controls.Add(Me.cmdFindNext2)
        Me.Controls.Add(Me.cmdFindLast2)
        Me.Controls.Add(Me.lblNav2)
        Me.Controls.Add(Me.cmdSave2)
        Me.Controls.Add(Me.cmdRead2)
        Me.Controls.Add(Me.cmdTable2)
        Me.Controls.Add(Me.lblList3)
        Me.Controls.Add(Me.txtDescription3)
        Me.Controls.Add(Me.cmdRunQuery3)
        Me.Controls.Add(Me.cmdFindFirst3)
        Me.Controls.Add(Me.cmdFindPrev3)
        Me.Controls.Add(Me.cmdFindNext3)
        Me.Controls.Add(Me.cmdFindLast3)
        Me.Controls.Add(Me.lblNav3)
        Me.Controls.Add(Me.cmdSave3)
        Me.Controls.Add(Me.cmdRead3)
        Me.Controls.Add(Me.cmdTable3)
        Me.Controls.Add(Me.lblList4)
        Me.Controls.Add(Me.txtDescription4)
        Me.Controls.Add(Me.cmdRunQuery4)
        Me.Controls.Add(Me.cmdFindFirst4)
        Me.Controls.Add(Me.cmdFindPrev4)
        Me.Controls.Add(Me.cmdFindNext4)
        Me.Controls.Add(Me.cmdFindLast4)
        Me.Controls.Add(Me.lblNav4)
        Me.Controls.Add(Me.cmdSave4)
        Me.Controls.Add(Me.cmdRead4)
        Me.Controls.Add(Me.cmdTable4)
        Me.Name = "FindLists"
        Me.ShowInTaskbar = False
        Me.Text = "Search Lists"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
