Public Class CommonTests
    Public Shared ReadOnly Property Controls As New TheoryData(Of Type) From {
        GetType(apfreq_v4), GetType(apfreq_v3), GetType(apdc), GetType(apphase), GetType(appwr), GetType(appwr_v2),
        GetType(apc_big), GetType(apc_small), GetType(apsmall), GetType(apc_freq), GetType(apfreq_v2)}

    <Theory>
    <MemberData(NameOf(Controls))>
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
    <MemberData(NameOf(Controls))>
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
