''' <summary>
''' A Windows Forms dialog that, on load, fills a label with a fixed guide to the bracketed field
''' codes refreshed by F9, closes on its Close button, and opens the matching page of the compiled
''' help file.
''' </summary>
Public Class FieldsHelp

    Private Sub FieldsHelp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim strBuilder As String
        ' The guide is joined once at load with blank lines between groups, and x in a code stands
        ' for 1 to 99, so [r3] gives Reagent 3's name.
        strBuilder = "If you use the following Field codes, the corresponding data will be updated with F9." & vbCrLf & vbCrLf & _
        "[date] Date,[record] Record Number, [proj], [project] Project Number," & vbCrLf & vbCrLf & _
        "[sub], [subject], Subject; [nb], [notebook], [notebook number], Notebook Number" & vbCrLf & vbCrLf & _
        "[nbp], [nbpage], [page number], Notebook Page Number " & vbCrLf & vbCrLf & _
        "x = the corresponding reagent, solvent or product number 1-99" & vbCrLf & _
        "[rx], Reagent(x) Name; [rex], Reagent(x) Name and amount; [reax] Reagent(x) all data." & vbCrLf & _
        "[px], Product(x) Name; [prx], Product(x) Name and amount; [prox] Product(x) all data." & vbCrLf & _
        "[sx], Solvent(x) Name; [sox] or [solx], Solvent(x) all data." & vbCrLf & _
        "[nb-p], Notebook Number-Notebook Page i.e., 123456-32."

        Me.lblFieldsHelpDiscription.Text = strBuilder

    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdFieldsHelpTopic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFieldsHelpTopic.Click
        ' HelpNavigator.Topic makes the last argument a page name inside GALRIDEX.CHM, shown with
        ' this form as parent.
        Help.ShowHelp(Me, "GALRIDEX.CHM", HelpNavigator.Topic, "GALRIDEXField_Codes.htm")
    End Sub
End Class
