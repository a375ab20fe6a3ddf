Public Class CommonTests
    <Theory>
    <InlineData(GetType(apfreq_v4))>
    <InlineData(GetType(apfreq_v3))>
    <InlineData(GetType(apdc))>
    <InlineData(GetType(apphase))>
    <InlineData(GetType(appwr))>
    <InlineData(GetType(appwr_v2))>
    <InlineData(GetType(apc_big))>
    <InlineData(GetType(apc_small))>
    <InlineData(GetType(apsmall))>
    <InlineData(GetType(apc_freq))>
    <InlineData(GetType(apfreq_v2))>
    Public Sub CreatedWithBoxesAndButtonImages(ByVal type As Type)
        Dim ctl = Host(type)
        Dim boxes = ctl.Controls.OfType(Of TextBox)().Where(Function(b) b.Visible).ToList()
        Dim buttons = ctl.Controls.OfType(Of Button)().Where(Function(b) b.Visible AndAlso b.BackgroundImage IsNot Nothing).ToList()
        Assert.NotEmpty(boxes)
        Assert.True(buttons.Count >= 2 * boxes.Count, type.Name & ": an up and a down button per digit")
        Assert.All(buttons, Sub(b) Assert.Equal(New Size(16, 16), b.BackgroundImage.Size))
    End Sub
End Class
