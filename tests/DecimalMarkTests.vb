''' <summary>
''' Checks that number text typed into the form is read the same with a comma or a point as decimal
''' mark, with signs, padding zeros and stray characters. It also checks that waypoint fractions and
''' the launch option reach the written plugin with a point, even under a culture whose decimal mark
''' is a comma.
''' </summary>
Public Class DecimalMarkTests
    <Fact>
    Public Sub StringToNumberReadsCommaOrPointSignsAndWholeNumbers()
        Dim form As New Form1()
        Assert.Equal(12.5, form.StringToNumber("+012,50"))
        Assert.Equal(12.5, form.StringToNumber("+012.50"))
        Assert.Equal(1.0, form.StringToNumber("01.000"))
        Assert.Equal(-0.25, form.StringToNumber("-0.250"))
        ' A minus sign between digits is expected to be skipped, so "1-2" reads as 12 rather than
        ' as a sign or two numbers.
        Assert.Equal(12.0, form.StringToNumber("1-2"))
        Assert.Equal(7.5, form.StringToNumber("+ 7.5"))
        Assert.Equal(50.0, form.StringToNumber("0050"))
        form.Dispose()
    End Sub

    <Fact>
    Public Sub PluginCarriesFractionsOfWaypointsAndLaunchFactor()
        Using window As New Window()
            window.NameScriptAndRace()
            window.Accept("+012.50", "-003.25", "+000.00", "+0.500", "-0.125", "+0.000", "+0.000", "+0.000", "+1.000")
            window.Form.CheckBox2.Checked = True
            Dim plugin = window.CreatePlugin()
            Dim waypoint = "{'PosX' : 12.5, 'PosY' : -3.25, 'PosZ' : 0, 'FwdX' : 0.5, 'FwdY' : -0.125, 'FwdZ' : 0, 'UpX' : 0, 'UpY' : 0, 'UpZ' : 1},"
            Assert.Contains(waypoint, plugin)
            Assert.Contains("iOnlyUndockWhenNeeded = 1" & Environment.NewLine, plugin)

            ' Python takes '.' whatever decimal mark the user's culture has.
            Dim culture = Threading.Thread.CurrentThread.CurrentCulture
            ' German culture formats 12.5 as "12,5", so any culture-dependent formatting would
            ' break the same waypoint match.
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
            Try
                Assert.Contains(waypoint, window.CreatePlugin())
            Finally
                Threading.Thread.CurrentThread.CurrentCulture = culture
            End Try
        End Using
    End Sub
End Class
