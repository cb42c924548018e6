''' <summary>
''' Runs the program through its application object. A timer waits until the main form is open, then
''' records its background image, help text and ship list and closes it so that Run returns. The
''' test then checks these values and that the form's icon resource exists.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub ProgramOpensTheWindowWithArtHelpTextAndDefaultShips()
        Dim app As New My.MyApplication()
        Dim shown As Form1 = Nothing
        Dim background As Drawing.Image = Nothing, help As String = Nothing, ships As String = Nothing
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   shown = Application.OpenForms.OfType(Of Form1)().FirstOrDefault()
                                   If shown Is Nothing Then Return
                                   timer.Stop()
                                   background = shown.BackgroundImage : help = shown.Label4.Text : ships = shown.TextBox12.Text
                                   shown.Close()
                               End Sub
        timer.Start()
        ' Run blocks until the timer handler closes the form, so the recorded values are read only
        ' after it returns.
        app.Run(New String() {})

        Assert.NotNull(shown)
        Assert.NotNull(background)
        Assert.NotNull(New ComponentModel.ComponentResourceManager(GetType(Form1)).GetObject("$this.Icon"))
        Assert.NotEmpty(help.Trim())
        Assert.Equal("Sovereign, Galaxy, Akira," & vbCrLf & "Nebula, Shuttle", ships)
    End Sub
End Class
