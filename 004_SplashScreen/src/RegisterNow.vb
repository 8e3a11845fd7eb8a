''' <summary>
''' Registration dialog opened from the splash. For a registered copy the caller fills the name
''' and serial read-only and OK just closes. Otherwise OK checks the entered name and serial
''' through RegisterClassContPublic; failed tries count against NumberOfTriesPublic.
''' </summary>
Public Class RegisterNow

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        If SplashScreenModule.RegisteredPublic = True Then
            Me.Close()
            Exit Sub
        End If

        Dim RegCont As FENNODEX201.RegisterClass = SplashScreenModule.RegisterClassContPublic
        RegCont.UsersName = txtName.Text
        RegCont.SerialNumber = txtSerialNumber.Text
        RegCont.VerifyUnameSNo()

        ' The copy is registered only when VerifyUnameSNo leaves the entered serial unchanged.
        If txtName.Text <> "" And txtSerialNumber.Text <> "" And RegCont.SerialNumber = txtSerialNumber.Text Then
            SplashScreenModule.RegisteredPublic = True
            SplashScreenModule.UserNamePublic = txtName.Text
            SplashScreenModule.SerialNumberPublic = txtSerialNumber.Text
            Me.Close()
        Else
            SplashScreenModule.TotalTries = SplashScreenModule.TotalTries + 1
            If SplashScreenModule.TotalTries >= SplashScreenModule.NumberOfTriesPublic Then
                SplashScreenModule.TooManyTriesPublic = True
                Me.Close()
            Else
                lblMessage.Text = "The user name or serial number is not valid. " & _
                    (SplashScreenModule.NumberOfTriesPublic - SplashScreenModule.TotalTries) & " tries left."
            End If
        End If

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

End Class
