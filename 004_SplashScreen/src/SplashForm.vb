Imports System.ComponentModel
Imports System.Text

Public Class SplashForm

#Region "Declarations"
    Private m_SerialNumber As String
    Private m_UserName As String
    ''' <summary>
    ''' Stored as Boolean but exposed through the String RetailCopy property, so the setter needs
    ''' text that CBool accepts, such as "True", "False" or a number; other text raises an
    ''' InvalidCastException.
    ''' </summary>
    Private m_RetailCopy As Boolean
    Private m_ApplicationName As String
    Private m_ApplicationText As String
    Private m_CopyrightString As String
#End Region

#Region "Splash Form Load"
    Private Sub SplashForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim CopyrightInfo As New StringBuilder
        Dim strVersion As String

        ' The version comes from the shared module rather than from a property of this form.
        strVersion = SplashScreenModule.VersionNumberPublic

        CopyrightInfo.Append(m_ApplicationName & " Version ")
        CopyrightInfo.Append(strVersion & vbCrLf)
        CopyrightInfo.Append("Copyright" & Chr(169) & " ")
        CopyrightInfo.Append(m_CopyrightString & " Northwind Labs, Inc.")
        CopyrightInfo.Append(vbCrLf & "All Rights Reserved")
        lblCopyright.Text = CopyrightInfo.ToString
        BuildRegisteredString()

        'set the splashscreen icon --
        picappIcon.Image = SplashScreenModule.AppIconPublic

        'set the ApplicationName
        Me.Text = m_ApplicationName

        'check out some of the changes [setable from the parent app] ----

        'registered controls
        If SplashScreenModule.RegisteredPublic = True Then
            cmdRegisterNow.Text = "Reg. Info."
            cmdOK.Text = "OK"
        End If

        'splash screen time
        If SplashScreenModule.TimeSplashScreenPublic = True Then
            cmdOK.Visible = False
            cmdRegisterNow.Visible = False
            tmrSplashScreenTimer.Interval = SplashScreenModule.TimeIntervalPublic
            tmrSplashScreenTimer.Enabled = True
        End If

        If SplashScreenModule.ShowFormAsDialogPublic = True Then
            cmdOK.Visible = True
            cmdRegisterNow.Visible = True
        End If
    End Sub
#End Region

#Region "BuildRegisteredString"
    ''' <summary>
    ''' Builds lblRegistered from the name, the description and the registration state, and sizes
    ''' lblRegistered and lblDaysLeft. An unregistered non-retail copy gets height 102 with the days
    ''' label shown; a retail copy gets height 124 with the days label hidden. For example,
    ''' DaysLeftPublic = 5 gives "You have 5 days left in the trial period for …", and 0 or less
    ''' gives the expired message.
    ''' </summary>
    Private Sub BuildRegisteredString()

        Dim RegisteredInfo As New StringBuilder

        RegisteredInfo.Append(m_ApplicationName & vbCrLf)
        RegisteredInfo.Append(m_ApplicationText & vbCrLf & vbCrLf)

        If SplashScreenModule.RegisteredPublic = False Then
            RegisteredInfo.Append("This copy of " & m_ApplicationName & vbCrLf & "is not registered")
            If m_RetailCopy = False Then

                lblRegistered.Height = 102

                lblDaysLeft.Visible = True

                If SplashScreenModule.DaysLeftPublic <= 0 Then
                    lblDaysLeft.Text = "The trial period is over. To continue to use " & m_ApplicationName & "," & vbCrLf & "purchase a license and Register this copy."
                    cmdOK.Text = "OK"
                Else
                    lblDaysLeft.Text = "You have " & SplashScreenModule.DaysLeftPublic & " days left in the trial period for " & m_ApplicationName
                End If

            End If
        Else
            'user name
            RegisteredInfo.Append("This copy of " & m_ApplicationName & " is Registered to " & vbCrLf & SplashScreenModule.UserNamePublic)
            lblDaysLeft.Visible = False
        End If

        ' This test repeats the nested unregistered, non-retail branch above, so those label
        ' settings are applied twice. lblRegistered.Text is set on both paths, so it always ends
        ' up showing RegisteredInfo.
        If m_RetailCopy = False And SplashScreenModule.RegisteredPublic = False Then
            lblRegistered.Height = 102

            lblDaysLeft.Visible = True

            If SplashScreenModule.DaysLeftPublic <= 0 Then
                lblDaysLeft.Text = "The trial period is over. To continue to use " & m_ApplicationName & "," & vbCrLf & "purchase a license and Register this copy."
                cmdOK.Text = "OK"
            End If
            lblRegistered.Text = RegisteredInfo.ToString

        Else
            ' A registered copy that is not retail reaches this branch without a height change and
            ' keeps whatever height the label already has.
            If m_RetailCopy = True Then
                lblRegistered.Height = 124                          'lblDaysLeft.visible = false (blank) when retail copy
                lblDaysLeft.Visible = False
            End If
            lblRegistered.Text = RegisteredInfo.ToString
        End If

    End Sub
#End Region

#Region "Button Events"
    Private Sub lblFENNODEX_Site_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblFENNODEX_Site.Click
        Dim strFile As String = "http://www.northwindlabs.example"
        Process.Start("IExplore", strFile)
    End Sub

    Private Sub tmrSplashScreenTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrSplashScreenTimer.Tick
        ' Disabling the timer first means it ticks at most once.
        tmrSplashScreenTimer.Enabled = False
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' A registered user sees their name and serial number in read-only boxes. Otherwise the module
    ''' flags are read again after ShowDialog returns. Whatever state the module holds then decides
    ''' whether the labels are rebuilt or, when TooManyTriesPublic is set, the splash closes.
    ''' </summary>
    Private Sub cmdRegisterNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRegisterNow.Click

        Dim RegisterDialogBox As New RegisterNow

        If SplashScreenModule.RegisteredPublic = True Then
            RegisterDialogBox.txtName.Text = SplashScreenModule.UserNamePublic
            RegisterDialogBox.lblzEnterName.Text = "User Name:"
            RegisterDialogBox.lblzEnterSerialNo.Text = "Serial Number:"
            RegisterDialogBox.txtName.ReadOnly = True
            RegisterDialogBox.txtSerialNumber.Text = SplashScreenModule.SerialNumberPublic
            RegisterDialogBox.txtSerialNumber.ReadOnly = True
            RegisterDialogBox.Text = m_ApplicationName & " Registration Info."
            RegisterDialogBox.ShowDialog()
        Else
            RegisterDialogBox.Text = m_ApplicationName & " Registration"
            RegisterDialogBox.ShowDialog()

            If SplashScreenModule.RegisteredPublic = True Then
                ' The serial number is taken from the dialog's text box; the user name still comes
                ' from the module when the labels are rebuilt.
                m_SerialNumber = RegisterDialogBox.txtSerialNumber.Text
                BuildRegisteredString()
                cmdOK.Text = "OK"
                cmdRegisterNow.Text = "Reg. Number"
            End If
            If SplashScreenModule.TooManyTriesPublic = True Then Me.Close()

        End If

    End Sub

    Private Sub picASPLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picASPLogo.Click
        Dim fsite As String = "http://www.asp-shareware.org/"
        Process.Start("IExplore", fsite)
    End Sub
#End Region

#Region "Properties"
    ''' <summary>
    ''' These properties only store values. The registration labels read the user name and the
    ''' registered state from SplashScreenModule, not from these fields.
    ''' </summary>
    Public Property SerialNumber() As String
        Get
            Return m_SerialNumber
        End Get
        Set(ByVal Value As String)
            m_SerialNumber = Value
        End Set
    End Property

    Public Property UserName() As String
        Get
            Return m_UserName
        End Get
        Set(ByVal Value As String)
            m_UserName = Value
        End Set
    End Property

    ''' <summary>
    ''' Round-trips through CStr and CBool, so the getter returns "True" or "False".
    ''' </summary>
    Public Property RetailCopy() As String
        Get
            Return CStr(m_RetailCopy)
        End Get
        Set(ByVal Value As String)
            m_RetailCopy = CBool(Value)
        End Set
    End Property

    Public Property ApplicationName() As String
        Get
            Return m_ApplicationName
        End Get
        Set(ByVal Value As String)
            m_ApplicationName = Value
        End Set
    End Property

    Public Property ApplicationText() As String
        Get
            Return m_ApplicationText
        End Get
        Set(ByVal Value As String)
            m_ApplicationText = Value
        End Set
    End Property

    Public Property CopyrightString() As String
        Get
            Return m_CopyrightString
        End Get
        Set(ByVal Value As String)
            m_CopyrightString = Value
        End Set
    End Property
#End Region

End Class
