''' <summary>
''' Lets the user name a search list, then records the choice in shared state and on the main form.
''' The caller sets TopPosition before the form loads, and only that value is applied to the form.
''' OK stores the typed description and returns OK. Cancel returns Cancel. Advanced search closes
''' this form and the DBO form, then opens the query builder.
''' </summary>
Public Class Find

    ''' <summary>
    ''' Read once in Find_Load, so it must be set through TopPosition before the form is shown.
    ''' </summary>
    Dim m_TopPosition As Integer
    Dim m_LeftPosition As Integer

    ' Position the form vertically after it's loaded.
    Private Sub Find_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Top = m_TopPosition

    End Sub

    Public Property TopPosition() As Integer
        Get
            TopPosition = m_TopPosition
        End Get
        Set(ByVal Value As Integer)
            m_TopPosition = Value
        End Set
    End Property

    Public Property LeftPosition() As Integer
        Get
            LeftPosition = m_LeftPosition
        End Get
        Set(ByVal Value As Integer)
            m_LeftPosition = Value
        End Set
    End Property

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click

        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        'The search list description is a public variable.
        FindSearchListGeneralDescription = txtFindListDescription.Text
        DialogResult = System.Windows.Forms.DialogResult.OK
        ' The main form's label is updated before the dialog returns OK.
        MainForm.lblzFind_SearchListDescrition.Text = FindSearchListGeneralDescription
        Me.Close()


    End Sub

    Private Sub cmdAdvancedSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdvancedSearch.Click

        'Hide the DBO form and this form.
        MainForm.DBOForm.Hide()
        Me.Hide()

        'Close this form and the DBO form.
        cmdCancel_Click(sender, e)
        MainForm.DBOForm.Close()

        Call ShowQueryBuilder()

    End Sub

    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click

        Help.ShowHelp(Me, "GALRIDEX.CHM", HelpNavigator.Topic, "GALRIDEXFind_Record.htm")

    End Sub

    Private Sub ckbUsePreviousList_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbUsePreviousList.CheckedChanged

        ' The shared flag changes on every toggle, so it keeps the last checkbox state even if the
        ' dialog is cancelled.
        If ckbUsePreviousList.Checked = True Then ' Use the previous list.
            UsePreviousList = True
        Else ' Don't use the previous list.
            UsePreviousList = False
        End If

    End Sub

End Class
