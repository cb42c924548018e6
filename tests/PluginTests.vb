''' <summary>
''' Checks the Python plugin written by Create Plugin (Button2), which holds one block per dock with
''' its ships and waypoints. It also covers the error dialogs that stop creation when input is
''' missing, the exclude mode for ships, and how Accept (Button3) confirms and stores waypoints.
''' Each test drives the form through the Window helper, which fills fields, presses buttons and
''' returns the captions of the modal dialogs they open.
''' </summary>
Public Class PluginTests
    <Fact>
    Public Sub CreatePluginWritesABlockForEachDock()
        Using window As New Window()
            Dim form = window.Form
            window.NameScriptAndRace()
            ' The nine values are position, forward and up, so "+1.000" in the fifth slot gives
            ' the forward vector (0, 1, 0) asserted below.
            window.Accept("+001.00", "+002.00", "+003.00", "+0.000", "+1.000", "+0.000", "+0.000", "+0.000", "+1.000")
            Dim plugin = window.CreatePlugin()
            Assert.Contains("CONSTRUCT_SHIP = 'ships.FedStarbase'", plugin)
            Assert.Contains("RACE = 'Federation'", plugin)
            For Each ship In {"Sovereign", "Galaxy", "Akira", "Nebula", "Shuttle"}
                ' Each ship sits on its own line inside the Python list, indented by sixteen
                ' spaces, so the check includes the indent.
                Assert.Contains("                '" & ship & "',", plugin)
            Next
            Assert.Contains("{'PosX' : 1, 'PosY' : 2, 'PosZ' : 3, 'FwdX' : 0, 'FwdY' : 1, 'FwdZ' : 0, 'UpX' : 0, 'UpY' : 0, 'UpZ' : 1},", plugin)
            ' Both option boxes are unchecked here, so both option values are written as 0.
            Assert.Contains("iOnlyUndockWhenNeeded = 0" & Environment.NewLine, plugin)
            Assert.Contains("iProtectionShieldPowerPerSecond = 0" & Environment.NewLine, plugin)

            window.Answer(AddressOf form.Button4.PerformClick)
            form.TextBox12.Text = "Defiant"
            window.Accept("+004.00")
            ' Splitting at the dock 2 marker lets each half be checked to hold only its own dock's
            ' number, ships and waypoints.
            Dim docks = window.CreatePlugin().Split({"#Dock 2#"}, StringSplitOptions.None)
            Assert.Contains("DockNumber = 1", docks(0))
            Assert.Contains("'Sovereign',", docks(0))
            Assert.Contains("{'PosX' : 1, 'PosY' : 2", docks(0))
            Assert.DoesNotContain("Defiant", docks(0))
            Assert.Contains("DockNumber = 2", docks(1))
            Assert.Contains("'Defiant',", docks(1))
            Assert.Contains("{'PosX' : 4, 'PosY' : 0", docks(1))
            Assert.DoesNotContain("Sovereign", docks(1))
        End Using
    End Sub

    <Fact>
    Public Sub CreatePluginRefusesMissingInputAndWritesNoFile()
        Using window As New Window()
            Dim form = window.Form
            ' Each press is expected to show exactly one error caption, naming the first missing
            ' input in the order script name, race, ships, waypoints.
            Dim create As Action = AddressOf form.Button2.PerformClick
            Assert.Equal({"ERROR : No ShipScript"}, window.Answer(create))
            form.TextBox10.Text = "FedStarbase"
            Assert.Equal({"ERROR : No Race"}, window.Answer(create))
            form.TextBox11.Text = "Federation"
            window.Accept("+001.00")
            form.TextBox12.Text = ""
            Assert.Equal({"ERROR : No Ships in Dock1"}, window.Answer(create))
            ' Checking CheckBox1 lets dock 1 pass without ships, so the next error names dock 2's
            ' missing waypoints.
            form.CheckBox1.Checked = True
            window.Answer(AddressOf form.Button4.PerformClick)
            Assert.Equal({"ERROR : No Waypoints in Dock2"}, window.Answer(create))
            ' A refused creation must leave the folder empty, with no partial file.
            Assert.Empty(IO.Directory.GetFiles(window.Folder))

            form.TextBox12.Text = "Defiant"
            window.Accept("+004.00")
            ' A successful creation opens no dialog and writes the file named after the script
            ' name with ".py".
            Assert.Empty(window.Answer(create))
            Assert.True(IO.File.Exists(IO.Path.Combine(window.Folder, "FedStarbase.py")))
        End Using
    End Sub

    <Fact>
    Public Sub ShipListGivesOneNameEachAndExcludeModeRemovesThem()
        Using window As New Window()
            Dim form = window.Form
            window.NameScriptAndRace()
            window.Accept("+001.00")
            ' Names are split at commas and line breaks with surrounding spaces dropped, so the
            ' double space and CRLF still give four clean names in their typed order.
            form.TextBox12.Text = "Sovereign,  Galaxy," & vbCrLf & "Nebula,Akira"
            Dim plugin = window.CreatePlugin()
            Assert.Contains(String.Join("", {"Sovereign", "Galaxy", "Nebula", "Akira"}.Select(Function(ship) "                '" & ship & "'," & Environment.NewLine)), plugin)

            ' In exclude mode the plugin starts from the race's full ship list and removes each
            ' named ship, and Label3 changes its wording to match.
            form.CheckBox1.Checked = True
            Assert.Equal("Exclude this ships (use the script-name):", form.Label3.Text)
            plugin = window.CreatePlugin()
            Assert.Contains("lShipsToConstruct = Races[RACE].GetShips()", plugin)
            Assert.DoesNotContain("lShipsToConstruct = [", plugin)
            For Each ship In {"Sovereign", "Galaxy", "Nebula", "Akira"}
                Assert.Contains("RemoveFromList(lShipsToConstruct, '" & ship & "')", plugin)
            Next

            window.Answer(AddressOf form.Button4.PerformClick)
            ' Leading spaces are trimmed in a second dock's list too.
            form.TextBox12.Text = "  Defiant"
            window.Accept("+001.00")
            Assert.Contains("                'Defiant',", window.CreatePlugin())
        End Using
    End Sub

    <Fact>
    Public Sub AcceptStoresOnlyConfirmedCompleteNonZeroWaypoints()
        Using window As New Window()
            Dim form = window.Form
            form.MaskedTextBox2.Text = "+001.00"
            ' Cancelling the confirmation stores nothing and opens no further dialog.
            Assert.Equal({"Are you shure?"}, window.Answer(AddressOf form.Button3.PerformClick, DialogResult.Cancel))
            ' An incomplete mask and a zero value both pass the confirmation and then fail with an
            ' error dialog, so no waypoint is stored.
            Assert.Equal({"Are you shure?", "ERROR : "}, window.Accept("+12"))
            Assert.Equal({"Are you shure?", "ERROR : "}, window.Accept("+000.00"))
            Assert.Equal(1D, form.NumericUpDown1.Maximum)

            Assert.Equal({"Are you shure?"}, window.Accept("+001.00"))
            ' The maximum stays one above the number of stored waypoints, leaving the next number
            ' free for a new waypoint whose fields show as cleared.
            Assert.Equal(2D, form.NumericUpDown1.Maximum)
            form.NumericUpDown1.Value = 2
            Assert.Equal("+000.00", form.MaskedTextBox2.Text)
            ' Waypoint 1 was accepted with only its first field set, so its second field reads
            ' "+000.00" when it is selected again.
            window.Accept("+002.00", "-000.50")
            Assert.Equal(3D, form.NumericUpDown1.Maximum)
            form.NumericUpDown1.Value = 1
            Assert.Equal("+001.00", form.MaskedTextBox2.Text)
            Assert.Equal("+000.00", form.MaskedTextBox3.Text)
            form.NumericUpDown1.Value = 2
            Assert.Equal("+002.00", form.MaskedTextBox2.Text)
            Assert.Equal("-000.50", form.MaskedTextBox3.Text)
        End Using
    End Sub

    <Fact>
    Public Sub OptionBoxesEnableTheirFieldsAndPutTheirValuesInThePlugin()
        Using window As New Window()
            Dim form = window.Form
            window.NameScriptAndRace()
            window.Accept("+001.00")
            form.CheckBox2.Checked = True
            form.CheckBox3.Checked = True
            ' Checking each box enables its field and its label together.
            Assert.True(form.MaskedTextBox1.Enabled And form.Label12.Enabled And form.MaskedTextBox11.Enabled And form.Label14.Enabled)
            form.MaskedTextBox1.Text = "03.000"
            form.MaskedTextBox11.Text = "0120"
            Dim plugin = window.CreatePlugin()
            ' "03.000" is written as 3 and "0120" as 120, so padding zeros and trailing decimal
            ' zeros are dropped.
            Assert.Contains("iOnlyUndockWhenNeeded = 3" & Environment.NewLine, plugin)
            Assert.Contains("iProtectionShieldPowerPerSecond = 120" & Environment.NewLine, plugin)

            form.CheckBox2.Checked = False
            form.CheckBox3.Checked = False
            Assert.False(form.MaskedTextBox1.Enabled Or form.Label12.Enabled Or form.MaskedTextBox11.Enabled Or form.Label14.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub EachHelpLabelShowsHelp()
        Using window As New Window()
            Dim form = window.Form
            ' Labels have no PerformClick, so their Click event is raised through Control's
            ' protected OnClick by reflection.
            Dim onClick = GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            For Each label In {form.Label1, form.Label2, form.Label3, form.Label5, form.Label6, form.Label7, form.Label8, form.Label16, form.Label17, form.Label18}
                ' Each help label must open exactly one dialog, captioned Help.
                Assert.Equal({"Help"}, window.Answer(Sub() onClick.Invoke(label, {EventArgs.Empty})))
            Next
        End Using
    End Sub
End Class
