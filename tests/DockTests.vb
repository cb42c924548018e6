Public Class DockTests
    <Fact>
    Public Sub ChangingDocksShowsTheChosenDocksWaypoint()
        Using window As New Window()
            Dim form = window.Form
            window.Accept("+001.00")
            form.NumericUpDown1.Value = 2
            window.Accept("+002.00")
            window.Answer(AddressOf form.Button4.PerformClick)
            window.Accept("+009.00")
            form.NumericUpDown1.Value = 2
            window.Accept("+008.00")

            form.NumericUpDown3.Value = 1
            Assert.Equal(2D, form.NumericUpDown1.Value)
            Assert.Equal("+002.00", form.MaskedTextBox2.Text)
        End Using
    End Sub
End Class
