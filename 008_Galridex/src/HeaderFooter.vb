''' <summary>
''' Edits the print header and footer (File > Print Header). OK keeps them for the next print
''' preview and saves them in the HeaderFooter table's "Default" row of the open database.
''' </summary>
Public Class HeaderFooter

    Private Sub HeaderFooter_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If ReactionData.HeaderTextRTF IsNot Nothing AndAlso ReactionData.HeaderTextRTF.Trim <> "" Then
            txConHeader.Load(ReactionData.HeaderTextRTF, TXTextControl.StringStreamType.RichTextFormat)
        End If
        If ReactionData.FooterTextRTF IsNot Nothing AndAlso ReactionData.FooterTextRTF.Trim <> "" Then
            txConFooter.Load(ReactionData.FooterTextRTF, TXTextControl.StringStreamType.RichTextFormat)
        End If
    End Sub

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        txConHeader.Save(ReactionData.HeaderTextRTF, TXTextControl.StringStreamType.RichTextFormat)
        ReactionData.HeaderText = txConHeader.Text
        txConFooter.Save(ReactionData.FooterTextRTF, TXTextControl.StringStreamType.RichTextFormat)
        ReactionData.FooterText = txConFooter.Text
        ReactionData.HeaderFooterName = "Default"
        MainForm.rtbHeader.Rtf = ReactionData.HeaderTextRTF
        MainForm.rtbFooter.Rtf = ReactionData.FooterTextRTF

        Try
            SaveDefaultHeaderFooter()
        Catch ex As Exception
            GeneralErrorRoutine(ex, "HeaderFooter cmdOK_Click")
        End Try

        DialogResult = System.Windows.Forms.DialogResult.OK
        Close()
    End Sub

    ''' <summary>
    ''' Writes the header and footer into the row named "Default" (compared trimmed and without
    ''' case, as the database open reads it), adding that row when the table has none.
    ''' </summary>
    Public Shared Sub SaveDefaultHeaderFooter()
        Dim Table As dsHeaderFooter_SQL_504_Dataset.HeaderFooterDataTable = DataSetSQL_HeaderFooter.HeaderFooter
        Dim DefaultRow As dsHeaderFooter_SQL_504_Dataset.HeaderFooterRow = Nothing
        Dim MaxKey As Integer = 0
        For Each Row As dsHeaderFooter_SQL_504_Dataset.HeaderFooterRow In Table.Rows
            If Row.RowState = DataRowState.Deleted Then Continue For
            MaxKey = Math.Max(MaxKey, Row.PrimaryKey)
            If DefaultRow Is Nothing AndAlso Not Row.IsNull(Table.HeaderFooterDescriptionColumn) AndAlso
               Row.HeaderFooterDescription.Trim.ToLower = "default" Then DefaultRow = Row
        Next
        If DefaultRow Is Nothing Then
            DefaultRow = Table.NewHeaderFooterRow()
            DefaultRow.PrimaryKey = MaxKey + 1
            DefaultRow.HeaderFooterDescription = "Default"
            Table.AddHeaderFooterRow(DefaultRow)
        End If
        DefaultRow.HeaderText = ReactionData.HeaderText
        DefaultRow.HeaderTextRTF = ReactionData.HeaderTextRTF
        DefaultRow.FooterText = ReactionData.FooterText
        DefaultRow.FooterTextRTF = ReactionData.FooterTextRTF
        DataTableAdapterSQL_HeaderFooter.Update(Table)
    End Sub

End Class
