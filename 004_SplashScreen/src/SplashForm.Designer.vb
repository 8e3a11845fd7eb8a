<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class SplashForm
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SplashForm))
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.lblCopyright = New System.Windows.Forms.Label()
        Me.picappIcon = New System.Windows.Forms.PictureBox()
        Me.picFENNODEX = New System.Windows.Forms.PictureBox()
        Me.lblRegistered = New System.Windows.Forms.Label()
        Me.lblzInternetSite = New System.Windows.Forms.Label()
        Me.lblFENNODEX_Site = New System.Windows.Forms.Label()
        Me.cmdRegisterNow = New System.Windows.Forms.Button()
        Me.tmrSplashScreenTimer = New System.Windows.Forms.Timer(Me.components)
        Me.picASPLogo = New System.Windows.Forms.PictureBox()
        Me.lblDaysLeft = New System.Windows.Forms.Label()
        CType(Me.picappIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFENNODEX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picASPLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdOK
        '
        Me.cmdOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOK.Location = New System.Drawing.Point(96, 456)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(146, 23)
        Me.cmdOK.TabIndex = 4
        Me.cmdOK.Text = "Continue Unregistered"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'lblCopyright
        '
        Me.lblCopyright.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCopyright.Location = New System.Drawing.Point(89, 9)
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.Size = New System.Drawing.Size(277, 78)
        Me.lblCopyright.TabIndex = 3
        Me.lblCopyright.Text = "Copyright"
        Me.lblCopyright.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picappIcon
        '
        Me.picappIcon.Image = CType(resources.GetObject("picappIcon.Image"), System.Drawing.Image)
        Me.picappIcon.Location = New System.Drawing.Point(34, 9)
        Me.picappIcon.Name = "picappIcon"
        Me.picappIcon.Size = New System.Drawing.Size(32, 32)
        Me.picappIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picappIcon.TabIndex = 5
        Me.picappIcon.TabStop = False
        '
        'picFENNODEX
        '
        Me.picFENNODEX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picFENNODEX.Image = CType(resources.GetObject("picFENNODEX.Image"), System.Drawing.Image)
        Me.picFENNODEX.Location = New System.Drawing.Point(138, 119)
        Me.picFENNODEX.Name = "picFENNODEX"
        Me.picFENNODEX.Size = New System.Drawing.Size(190, 110)
        Me.picFENNODEX.TabIndex = 6
        Me.picFENNODEX.TabStop = False
        '
        'lblRegistered
        '
        Me.lblRegistered.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRegistered.Location = New System.Drawing.Point(89, 254)
        Me.lblRegistered.Name = "lblRegistered"
        Me.lblRegistered.Size = New System.Drawing.Size(277, 102)
        Me.lblRegistered.TabIndex = 7
        Me.lblRegistered.Text = "Registered"
        Me.lblRegistered.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblzInternetSite
        '
        Me.lblzInternetSite.AutoSize = True
        Me.lblzInternetSite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblzInternetSite.Location = New System.Drawing.Point(113, 413)
        Me.lblzInternetSite.Name = "lblzInternetSite"
        Me.lblzInternetSite.Size = New System.Drawing.Size(81, 13)
        Me.lblzInternetSite.TabIndex = 8
        Me.lblzInternetSite.Text = "Internet Site:"
        '
        'lblFENNODEX_Site
        '
        Me.lblFENNODEX_Site.AutoSize = True
        Me.lblFENNODEX_Site.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblFENNODEX_Site.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFENNODEX_Site.Location = New System.Drawing.Point(204, 413)
        Me.lblFENNODEX_Site.Name = "lblFENNODEX_Site"
        Me.lblFENNODEX_Site.Size = New System.Drawing.Size(147, 13)
        Me.lblFENNODEX_Site.TabIndex = 9
        Me.lblFENNODEX_Site.Text = "www.northwindlabs.example"
        '
        'cmdRegisterNow
        '
        Me.cmdRegisterNow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdRegisterNow.Location = New System.Drawing.Point(248, 456)
        Me.cmdRegisterNow.Name = "cmdRegisterNow"
        Me.cmdRegisterNow.Size = New System.Drawing.Size(110, 23)
        Me.cmdRegisterNow.TabIndex = 10
        Me.cmdRegisterNow.Text = "Register Now"
        Me.cmdRegisterNow.UseVisualStyleBackColor = True
        '
        'tmrSplashScreenTimer
        '
        Me.tmrSplashScreenTimer.Interval = 3000
        '
        'picASPLogo
        '
        Me.picASPLogo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picASPLogo.Image = CType(resources.GetObject("picASPLogo.Image"), System.Drawing.Image)
        Me.picASPLogo.InitialImage = CType(resources.GetObject("picASPLogo.InitialImage"), System.Drawing.Image)
        Me.picASPLogo.Location = New System.Drawing.Point(138, 508)
        Me.picASPLogo.Name = "picASPLogo"
        Me.picASPLogo.Size = New System.Drawing.Size(206, 87)
        Me.picASPLogo.TabIndex = 11
        Me.picASPLogo.TabStop = False
        '
        'lblDaysLeft
        '
        Me.lblDaysLeft.AutoSize = True
        Me.lblDaysLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDaysLeft.ForeColor = System.Drawing.Color.Red
        Me.lblDaysLeft.Location = New System.Drawing.Point(80, 378)
        Me.lblDaysLeft.Name = "lblDaysLeft"
        Me.lblDaysLeft.Size = New System.Drawing.Size(291, 13)
        Me.lblDaysLeft.TabIndex = 12
        Me.lblDaysLeft.Text = "You have 10 days left in the trial period for GALRIDEX"
        Me.lblDaysLeft.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SplashForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(439, 493)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblDaysLeft)
        Me.Controls.Add(Me.picASPLogo)
        Me.Controls.Add(Me.cmdRegisterNow)
        Me.Controls.Add(Me.lblFENNODEX_Site)
        Me.Controls.Add(Me.lblzInternetSite)
        Me.Controls.Add(Me.lblRegistered)
        Me.Controls.Add(Me.picFENNODEX)
        Me.Controls.Add(Me.picappIcon)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.lblCopyright)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "SplashForm"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SplashForm"
        CType(Me.picappIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFENNODEX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picASPLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents lblCopyright As System.Windows.Forms.Label
    Friend WithEvents picappIcon As System.Windows.Forms.PictureBox
    Friend WithEvents picFENNODEX As System.Windows.Forms.PictureBox
    Friend WithEvents lblRegistered As System.Windows.Forms.Label
    Friend WithEvents lblzInternetSite As System.Windows.Forms.Label
    Friend WithEvents lblFENNODEX_Site As System.Windows.Forms.Label
    Friend WithEvents cmdRegisterNow As System.Windows.Forms.Button
    Friend WithEvents tmrSplashScreenTimer As System.Windows.Forms.Timer
    Friend WithEvents picASPLogo As System.Windows.Forms.PictureBox
    Friend WithEvents lblDaysLeft As System.Windows.Forms.Label
End Class
