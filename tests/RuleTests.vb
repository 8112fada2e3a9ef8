''' <summary>Rules the jobs rest on that the job tests don't reach.</summary>
Public Class RuleTests

    ''' <summary>DECtoBIN pads to eight digits, most significant first; longer values stay whole.</summary>
    <Theory>
    <InlineData(0, "00000000")>
    <InlineData(5, "00000101")>
    <InlineData(256, "100000000")>
    Public Sub DECtoBINPadsToEightDigits(ByVal value As Long, ByVal expected As String)
        Using form As New USBto2008.Form1()
            Assert.Equal(expected, form.DECtoBIN(value))
        End Using
    End Sub
End Class
