''' <summary>
''' Checks that each dock keeps its own waypoints, ship list and option settings. Button4 adds a
''' dock after a dialog is answered OK, and NumericUpDown3 picks the dock. NumericUpDown1 picks a
''' waypoint within that dock, and Button1 copies the last dock's ship list.
''' </summary>
Public Class DockTests
    <Fact>
    Public Sub ChangingDocksShowsTheChosenDocksWaypoint()
        Using window As New Window()
            Dim form = window.Form
            window.Accept("+001.00")
            form.NumericUpDown1.Value = 2
            window.Accept("+002.00")
            ' Answering OK adds dock 2 and switches to it, so the next two accepts fill dock 2's
            ' waypoints 1 and 2.
            window.Answer(AddressOf form.Button4.PerformClick)
            window.Accept("+009.00")
            form.NumericUpDown1.Value = 2
            window.Accept("+008.00")

            ' Returning to dock 1 must restore its own selected waypoint 2 and "+002.00", not dock
            ' 2's 9 and 8.
            form.NumericUpDown3.Value = 1
            Assert.Equal(2D, form.NumericUpDown1.Value)
            Assert.Equal("+002.00", form.MaskedTextBox2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub NewDockStartsWithDefaultsAndEachDockKeepsItsOwn()
        Using window As New Window()
            Dim form = window.Form
            ' A cancelled dialog must leave the dock count at one.
            window.Answer(AddressOf form.Button4.PerformClick, DialogResult.Cancel)
            Assert.Equal(1D, form.NumericUpDown3.Maximum)
            form.TextBox12.Text = "Galaxy"
            form.CheckBox1.Checked = True
            form.CheckBox2.Checked = True
            form.MaskedTextBox1.Text = "05.000"
            form.CheckBox3.Checked = True
            form.MaskedTextBox11.Text = "0120"
            window.Accept("+001.00")

            window.Answer(AddressOf form.Button4.PerformClick)
            Assert.Equal(2D, form.NumericUpDown3.Maximum)
            Assert.Equal(2D, form.NumericUpDown3.Value)
            ' A new dock starts from the defaults ("01.000", "0050", all boxes unchecked, waypoint
            ' 1 cleared) whatever dock 1 holds.
            Assert.Equal("", form.TextBox12.Text)
            Assert.Equal("01.000", form.MaskedTextBox1.Text)
            Assert.Equal("0050", form.MaskedTextBox11.Text)
            Assert.False(form.CheckBox1.Checked Or form.CheckBox2.Checked Or form.CheckBox3.Checked)
            Assert.Equal(1D, form.NumericUpDown1.Value)
            Assert.Equal("+000.00", form.MaskedTextBox2.Text)

            form.NumericUpDown3.Value = 1
            ' Dock 1's values survive the round trip through dock 2 unchanged.
            Assert.Equal("Galaxy", form.TextBox12.Text)
            Assert.True(form.CheckBox1.Checked And form.CheckBox2.Checked And form.CheckBox3.Checked)
            Assert.Equal("05.000", form.MaskedTextBox1.Text)
            Assert.Equal("0120", form.MaskedTextBox11.Text)
            Assert.Equal("+001.00", form.MaskedTextBox2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ImportCopiesTheLastDocksList()
        Using window As New Window()
            Dim form = window.Form
            ' Import stays disabled until a second dock exists.
            Assert.False(form.Button1.Enabled)
            window.Answer(AddressOf form.Button4.PerformClick)
            Assert.True(form.Button1.Enabled)
            form.Button1.PerformClick()
            ' The default list is shown even though dock 2 started with an empty list.
            Assert.Equal("Sovereign, Galaxy, Akira," & vbCrLf & "Nebula, Shuttle", form.TextBox12.Text)
        End Using
    End Sub
End Class
