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

    ''' <summary>
    ''' The designer leaves out a value equal to the declared default, so each must be the value a
    ''' new control starts with, or a designer setting equal to it is lost at run time.
    ''' </summary>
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
    Public Sub DesignerDefaultsAreTheStartingValues(ByVal type As Type)
        Dim ctl = Host(type)
        Dim lost As New List(Of String)
        For Each p As ComponentModel.PropertyDescriptor In ComponentModel.TypeDescriptor.GetProperties(ctl)
            Dim declared = CType(p.Attributes(GetType(ComponentModel.DefaultValueAttribute)), ComponentModel.DefaultValueAttribute)
            If p.ComponentType Is type AndAlso declared IsNot Nothing AndAlso CStr(declared.Value) <> CStr(p.GetValue(ctl)) Then
                lost.Add(p.Name & " " & CStr(declared.Value) & " " & CStr(p.GetValue(ctl)))
            End If
        Next
        Assert.Empty(lost)
    End Sub
End Class
