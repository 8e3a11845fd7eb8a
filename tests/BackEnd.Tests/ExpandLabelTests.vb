Imports System.Reflection

Public Class ExpandLabelTests

    ''' <summary>
    ''' Calls the protected OnClick by reflection, raising Click without a window or a mouse.
    ''' </summary>
    Private Shared Sub RaiseClick(ByVal target As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' The Tag and size match the label's placement on the pages; the 68-pixel width decides which
    ''' texts fit.
    ''' </summary>
    Private Shared Function NewMWtLabel() As ExpandLabel.ExpandLabel
        ' As placed on the reactant and product pages.
        Dim elb As New ExpandLabel.ExpandLabel()
        elb.BorderStyle = BorderStyle.FixedSingle
        elb.Size = New Size(68, 17)
        elb.Tag = "1"
        Return elb
    End Function

    <Fact>
    Public Sub ClickOnLabelRaisesLabelClick()
        Using elb As ExpandLabel.ExpandLabel = NewMWtLabel()
            Dim clicks As Integer = 0
            AddHandler elb.LabelClick, Sub(s, e) clicks += 1
            ' A click on the inner Label comes out as the control's LabelClick.
            RaiseClick(elb.Controls.OfType(Of Label)().First())
            Assert.Equal(1, clicks)
        End Using
    End Sub

    <Fact>
    Public Sub WideTextShowsMarkerWhoseClickRaisesDataIndicatorClick()
        Using elb As ExpandLabel.ExpandLabel = NewMWtLabel()
            Dim clicks As Integer = 0
            AddHandler elb.DataIndicator_Click, Sub(s, e) clicks += 1
            Dim marker As PictureBox = elb.Controls.OfType(Of PictureBox)().First()
            elb.Text = "18.02"
            ' "18.02" fits the width, so the marker stays hidden; the nineteen-character number
            ' does not fit and shows it.
            Assert.False(marker.Visible)
            elb.Text = "123456789012345.678"
            Assert.True(marker.Visible)
            ' A click on the marker raises DataIndicator_Click.
            RaiseClick(marker)
            Assert.Equal(1, clicks)
        End Using
    End Sub

    <Fact>
    Public Sub SettingTextRaisesTextChanged()
        Using elb As ExpandLabel.ExpandLabel = NewMWtLabel()
            Dim seen As New List(Of String)
            ' The sender is the ExpandLabel, and its Text already holds the new value when the
            ' event runs.
            AddHandler elb.TextChanged, Sub(s, e) seen.Add(CType(s, ExpandLabel.ExpandLabel).Text)
            elb.Text = "Error"
            ' Setting empty text raises TextChanged too.
            elb.Text = ""
            Assert.Equal(New String() {"Error", ""}, seen.ToArray())
        End Using
    End Sub

End Class
