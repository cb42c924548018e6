''' <summary>
''' Collects, per dock, a list of ship script names, two optional numeric settings and a series of
''' nine-value waypoints, then writes them out as a Python plugin script. Per-dock data lives in
''' class-level arrays indexed by the dock number selected in NumericUpDown3, and NumericUpDown1
''' picks the waypoint slot. The event handlers copy each edit into those arrays as it happens.
''' Switching docks or waypoints reloads the controls from the arrays and fills defaults into slots
''' not yet visited. Button2 first runs checkinput, which sets NumDocks and parses the raw ship text
''' into ship and NumShips, and only then writes one block of Python per dock; values stay as masked
''' text until StringToNumber parses them there.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Holds the raw text as typed into TextBox12, indexed by dock number; convert_shiplist later
    ''' splits it into ship and NumShips.
    ''' </summary>
    Dim shiplist(100) As String ' Contains the predefined(or fixed by user) lists of ships that are launchable for each dock
    ''' <summary>
    ''' Open only while Button2_Click runs; it is closed and set back to Nothing at the end of that
    ''' handler.
    ''' </summary>
    Dim write As System.IO.StreamWriter ' This is for writing the file
    ''' <summary>
    ''' Set to vbCrLf in Form1_Load and used as the line break in the default ship list and in the
    ''' help texts.
    ''' </summary>
    Dim nextline As String ' (never ever) change this in the script
    ' Need to save :
    Dim RACE, CONSTRUCT_SHIP As String
    ''' <summary>
    ''' Both arrays are indexed by dock number. Slot 0 keeps the masked text rather than a number,
    ''' and slot 1 keeps a Boolean; only these two slots are read or written anywhere here.
    ''' </summary>
    Dim OnlyUndockWhenNeeded(100, 1), ProtectionShieldPowerPerSecond(100, 2) As Object
    ' [][0] = value, [][1] = enabled
    Dim Waypoints(100, 100, 9) As Object
    ' [][][0] = PosX , [][][1] = PosY, ...
    Dim NumWaypoints(100), NumDocks As Integer
    ' NumWaypoints = Number of Waypoints in Dock n
    ' NumDocks = Number of Dockcs   n
    Dim RemoveShipsFromList(100) As Boolean
    ''' <summary>
    ''' Holds the index of the last parsed entry rather than a count, so a dock with five names
    ''' stores 4, and the loops that read it run from 0 to NumShips inclusive.
    ''' </summary>
    Dim NumShips(100) As Integer
    ' First value represents the Dock, NumShips represents the number of shis/items in the list
    Dim ship(100, 100) As String


    ''' <summary>
    ''' Only dock 1 gets a default list. NumDocks is still 0 at load, so this parse covers no dock;
    ''' checkinput sets NumDocks and parses again before generating.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        nextline = vbCrLf
        shiplist(1) = "Sovereign, Galaxy, Akira," & nextline & "Nebula, Shuttle"
        TextBox12.Text = shiplist(1)
        convert_shiplist()
    End Sub

    ''' <summary>
    ''' Also fires when NumericUpDown3_ValueChanged sets Checked, which writes the value just loaded
    ''' back into the same slot.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Label12.Enabled = CheckBox2.Checked
        MaskedTextBox1.Enabled = CheckBox2.Checked
        ' Stored under the dock currently shown, so the enabled flag follows the dock selector.
        OnlyUndockWhenNeeded(NumericUpDown3.Value, 1) = CheckBox2.Checked
        ' ^Whenever you uncheck or check this box it saves the value in the Array
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Label14.Enabled = CheckBox3.Checked
        MaskedTextBox11.Enabled = CheckBox3.Checked
        ProtectionShieldPowerPerSecond(NumericUpDown3.Value, 1) = CheckBox3.Checked
    End Sub

    ''' <summary>
    ''' Reloads every per-dock control from the arrays whenever the selected dock changes, including
    ''' the change made by Button4.
    ''' </summary>
    Private Sub NumericUpDown3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown3.ValueChanged
        ' Button1 copies the list from the dock below, so it stays disabled for dock 1.
        If NumericUpDown3.Value > 1 Then
            Button1.Enabled = True
        Else
            Button1.Enabled = False
        End If
        TextBox12.Text = shiplist(NumericUpDown3.Value)
        CheckBox1.Checked = RemoveShipsFromList(NumericUpDown3.Value)
        ' A dock's first visit leaves slot 0 empty. It gets the mask's default text and a disabled
        ' flag, so later visits and the generator always find a value.
        If OnlyUndockWhenNeeded(NumericUpDown3.Value, 0) = Nothing Then
            OnlyUndockWhenNeeded(NumericUpDown3.Value, 0) = "01,000"
            OnlyUndockWhenNeeded(NumericUpDown3.Value, 1) = False
        End If
        MaskedTextBox1.Text = OnlyUndockWhenNeeded(NumericUpDown3.Value, 0)
        CheckBox2.Checked = OnlyUndockWhenNeeded(NumericUpDown3.Value, 1)
        If ProtectionShieldPowerPerSecond(NumericUpDown3.Value, 0) = Nothing Then
            ProtectionShieldPowerPerSecond(NumericUpDown3.Value, 0) = "0050"
            ProtectionShieldPowerPerSecond(NumericUpDown3.Value, 1) = False
        End If
        MaskedTextBox11.Text = ProtectionShieldPowerPerSecond(NumericUpDown3.Value, 0)
        CheckBox3.Checked = ProtectionShieldPowerPerSecond(NumericUpDown3.Value, 1)
        ' The extra slot past the stored waypoints is where a new one gets appended. Example: a
        ' dock with 3 saved waypoints gets a maximum of 4, and saving at 4 adds a fourth.
        NumericUpDown1.Maximum = NumWaypoints(NumericUpDown3.Value) + 1
        ' Changing the Maximum fires no ValueChanged when the selector's value stays, so the fields
        ' are always refreshed here for the chosen dock.
        Call updatewaypoints()
    End Sub


    ''' <summary>
    ''' The checkbox sets how the ship list is used: checked excludes the listed names from the
    ''' race's ships, unchecked uses only the listed names.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' This will update the Label3 to represent the users imput in the checkbox
        If CheckBox1.Checked = True Then
            Label3.Text = "Exclude this ships (use the script-name):"
        Else
            Label3.Text = "Use this ships (use the script-name):"
        End If
        ' Button2 reads this per-dock flag to choose between the exclusion and the inclusion
        ' Python block.
        RemoveShipsFromList(NumericUpDown3.Value) = CheckBox1.Checked
    End Sub

    ''' <summary>
    ''' Copies the previous dock's ship text into the current dock.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Only the raw text is copied; it is parsed into ship entries for the dock later, in
        ' checkinput.
        shiplist(NumericUpDown3.Value) = shiplist(NumericUpDown3.Value - 1)
        TextBox12.Text = shiplist(NumericUpDown3.Value)
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        ' This will display a message for Label1
        MessageBox.Show("This is the name of the script representing the ship/base witch is going to construct other ships;" & nextline & "You can find it in your \Bridge Commander\scripts\ships\ folder; Example: FedStarbase; You HAVE to type this WITHOUT the *.py/*.pyc ending!!!", "Help", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
        ' This will display a message for Label2
        MessageBox.Show("This is the Race this base/ship is from, so if you do this for the FedStarbase type in: 'Federation' (without the ')", "Help", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Writes the plugin only after checkinput passes, because checkinput also fills
    ''' CONSTRUCT_SHIP, RACE, NumDocks and the parsed ship arrays used below.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If checkinput() = False Then
            Exit Sub
        End If
        ' The file is named after the ship script and is created relative to the current working
        ' directory; an existing file of that name is overwritten.
        write = New System.IO.StreamWriter(CONSTRUCT_SHIP & ".py")
        write.Write("# Construct Plugin") : write.WriteLine()
        write.Write("# Created by Construct Mod v4 Plugingenerator") : write.WriteLine()
        write.Write("# Date : " & DateTime.Today.ToLongDateString) : write.WriteLine()
        write.Write("import App") : write.WriteLine()
        write.Write("from Custom.QBautostart.Libs.Races import Races") : write.WriteLine()
        write.Write("from Custom.QBautostart.Libs.LibConstruct import Construct") : write.WriteLine() : write.WriteLine()
        ' The 'ships.' prefix turns the script name into the module path written into the plugin.
        write.Write("CONSTRUCT_SHIP = 'ships." & CONSTRUCT_SHIP & "'") : write.WriteLine()
        write.Write("RACE = '" & RACE & "'") : write.WriteLine() : write.WriteLine()
        write.Write("dConstructors = {}") : write.WriteLine() : write.WriteLine()
        write.Write("def RemoveFromList(lList, toRemove):") : write.WriteLine()
        write.Write("        if toRemove in lList:") : write.WriteLine()
        write.Write("                lList.remove(toRemove)") : write.WriteLine() : write.WriteLine()
        ' Everything written below is the body of this generated Python function, so each line
        ' carries an eight-space indent.
        write.Write("def StartConstruction(pConstructionShip):") : write.WriteLine()
        write.Write("        global dConstructors") : write.WriteLine()
        write.Write("        sSetName = pConstructionShip.GetContainingSet().GetName()") : write.WriteLine() : write.WriteLine()
        write.Write("        vWorldPos = pConstructionShip.GetWorldLocation()") : write.WriteLine()
        write.Write("        mWorldRot = pConstructionShip.GetWorldRotation()") : write.WriteLine() : write.WriteLine()
        ' x walks the docks, y walks ship entries or waypoints, and z holds the integer value of a
        ' dock's optional setting.
        Dim x, y, z As Integer
        ' Each dock adds its own block to the same function body, so the Python names in it, such
        ' as Waypoint and lShipsToConstruct, are reassigned for every dock.
        For x = 1 To NumDocks ' this'll be repeated for each dock
            write.Write("##############################################Dock " & x & "#####################################################") : write.WriteLine()
            write.Write("        DockNumber = " & x) : write.WriteLine()
            ' In exclusion mode the full ship list of the race is loaded and each listed name is
            ' removed; otherwise the listed names themselves form the Python list.
            If RemoveShipsFromList(x) = True Then
                write.Write("        lShipsToConstruct = Races[RACE].GetShips()") : write.WriteLine()
                ' This loop runs to NumShips inclusive, so every parsed entry is written,
                ' including an empty one left by a trailing comma.
                For y = 0 To NumShips(x)
                    write.Write("        RemoveFromList(lShipsToConstruct, '" & ship(x, y) & "')") : write.WriteLine()
                Next
            Else
                write.Write("        lShipsToConstruct = [") : write.WriteLine()
                For y = 0 To NumShips(x)
                    write.Write("                '" & ship(x, y) & "',") : write.WriteLine()
                Next
                write.Write("        ]") : write.WriteLine()
            End If
            ' A disabled option is written as 0. Assigning the parsed Double to the Integer z
            ' rounds it: "01,000" gives 1, and "01,500" gives 1.5, which becomes 2.
            If OnlyUndockWhenNeeded(x, 1) = True Then : z = StringToNumber(OnlyUndockWhenNeeded(x, 0)) : Else : z = 0 : End If

            write.Write("        iOnlyUndockWhenNeeded = " & z) : write.WriteLine()
            If ProtectionShieldPowerPerSecond(x, 1) = True Then : z = StringToNumber(ProtectionShieldPowerPerSecond(x, 0)) : Else : z = 0 : End If
            write.Write("        iProtectionShieldPowerPerSecond = " & z) : write.WriteLine()
            write.Write("        Waypoints = [") : write.WriteLine()
            ' Waypoints are stored from slot 1 upward, so the first Python entry, index 0, is the
            ' dock's first waypoint.
            For y = 1 To NumWaypoints(x)
                ' Waypoint values keep their fraction because they are concatenated straight from
                ' the parser's result and never pass through z. They are written with the invariant
                ' culture, so the decimal mark is always the '.' that Python needs.
                write.Write("                {'PosX' : " & Convert.ToString(StringToNumber(Waypoints(x, y, 0)), Globalization.CultureInfo.InvariantCulture))
                write.Write(", 'PosY' : " & Convert.ToString(StringToNumber(Waypoints(x, y, 1)), Globalization.CultureInfo.InvariantCulture))
                write.Write(", 'PosZ' : " & Convert.ToString(StringToNumber(Waypoints(x, y, 2)), Globalization.CultureInfo.InvariantCulture))
                write.Write(", 'FwdX' : " & Convert.ToString(StringToNumber(Waypoints(x, y, 3)), Globalization.CultureInfo.InvariantCulture))
                write.Write(", 'FwdY' : " & Convert.ToString(StringToNumber(Waypoints(x, y, 4)), Globalization.CultureInfo.InvariantCulture))
                write.Write(", 'FwdZ' : " & Convert.ToString(StringToNumber(Waypoints(x, y, 5)), Globalization.CultureInfo.InvariantCulture))
                write.Write(", 'UpX' : " & Convert.ToString(StringToNumber(Waypoints(x, y, 6)), Globalization.CultureInfo.InvariantCulture))
                write.Write(", 'UpY' : " & Convert.ToString(StringToNumber(Waypoints(x, y, 7)), Globalization.CultureInfo.InvariantCulture))
                write.Write(", 'UpZ' : " & Convert.ToString(StringToNumber(Waypoints(x, y, 8)), Globalization.CultureInfo.InvariantCulture))
                write.Write("},") : write.WriteLine()
            Next
            write.Write("        ]") : write.WriteLine()
            ' Waypoint collects the leave-dock waypoints only; the construction location is held
            ' separately in kThis.
            write.Write("        Waypoint = []") : write.WriteLine()
            write.WriteLine()
            ' Each waypoint is turned from coordinates relative to the constructing ship into
            ' world space: the position is rotated and then offset by the ship's location, while
            ' the direction vectors are only rotated.
            write.Write("        for i in range(len(Waypoints)):") : write.WriteLine()
            write.Write("                vPos = App.TGPoint3()") : write.WriteLine()
            write.Write("                vFwd = App.TGPoint3()") : write.WriteLine()
            write.Write("                vUp  = App.TGPoint3()") : write.WriteLine()
            write.Write("                vPos.SetXYZ(Waypoints[i]['PosX'], Waypoints[i]['PosY'], Waypoints[i]['PosZ'])") : write.WriteLine()
            write.Write("                vFwd.SetXYZ(Waypoints[i]['FwdX'], Waypoints[i]['FwdY'], Waypoints[i]['FwdZ'])") : write.WriteLine()
            write.Write("                vUp.SetXYZ( Waypoints[i]['UpX'] , Waypoints[i]['UpY'] , Waypoints[i]['UpZ'] )") : write.WriteLine()
            write.WriteLine()
            write.Write("                vPos.MultMatrixLeft( mWorldRot )") : write.WriteLine()
            write.Write("                vPos.Add(vWorldPos)") : write.WriteLine()
            write.Write("                vFwd.MultMatrixLeft( mWorldRot )") : write.WriteLine()
            write.Write("                vUp.MultMatrixLeft( mWorldRot )") : write.WriteLine()
            ' Index 0 becomes the static construction location, and every later index becomes a
            ' leave-dock nav point.
            write.Write("                if i > 0:") : write.WriteLine()
            ' Slice assignment at the end appends, so waypoint i lands at Waypoint[i - 1], which
            ' the next lines configure.
            write.Write("                        Waypoint[len(Waypoint) : len(Waypoint)] = [App.Waypoint_Create(pConstructionShip.GetName() + ' Leave Dock' + str(DockNumber) + ' Wp' + str(i), sSetName, None)]") : write.WriteLine()
            write.Write("                        Waypoint[i - 1].SetSpeed(5.0)") : write.WriteLine()
            write.Write("                        Waypoint[i - 1].SetNavPoint(1)") : write.WriteLine()
            write.Write("                        if i > 1:") : write.WriteLine()
            ' Links each new nav point after the one before it, forming a chain in the order the
            ' user entered them.
            write.Write("                                Waypoint[i - 2].InsertAfterObj(Waypoint[i - 1])") : write.WriteLine()
            write.Write("                        Waypoint[i - 1].SetTranslate(vPos)") : write.WriteLine()
            write.Write("                        Waypoint[i - 1].AlignToVectors(vFwd, vUp)") : write.WriteLine()
            write.Write("                        Waypoint[i - 1].UpdateNodeOnly()") : write.WriteLine()
            ' sConstructionLocation is defined only in this branch. checkinput requires at least
            ' one waypoint per dock, so it exists before the Construct call uses it.
            write.Write("                else:") : write.WriteLine()
            write.Write("                        sConstructionLocation = pConstructionShip.GetName() + ' Constructing Location' + str(DockNumber)") : write.WriteLine()
            write.Write("                        kThis = App.Waypoint_Create(sConstructionLocation, sSetName, None)") : write.WriteLine()
            write.Write("                        kThis.SetStatic(1)") : write.WriteLine()
            write.Write("                        kThis.SetNavPoint(0)") : write.WriteLine()
            write.Write("                        kThis.SetTranslate(vPos)") : write.WriteLine()
            write.Write("                        kThis.AlignToVectors(vFwd, vUp)") : write.WriteLine()
            write.Write("                        kThis.Update(0)") : write.WriteLine()
            ' One Construct object per dock, stored under the ship's name plus 'Dock' and the dock
            ' number, so the docks of one ship don't overwrite each other's keys.
            write.Write("        dConstructors[pConstructionShip.GetName() + 'Dock' + str(DockNumber)] = Construct(pConstructionShip, RACE, lShipsToConstruct, sConstructionLocation, iIncConstructionPower = 40, iNumParallelConstructions = 8, bIsShip = 0, bUseRaceNames = 1)") : write.WriteLine()
            write.Write("        dConstructors[pConstructionShip.GetName() + 'Dock' + str(DockNumber)].iOnlyUndockWhenNeeded = iOnlyUndockWhenNeeded") : write.WriteLine()
            write.Write("        dConstructors[pConstructionShip.GetName() + 'Dock' + str(DockNumber)].iProtectionShieldPowerPerSecond = iProtectionShieldPowerPerSecond") : write.WriteLine()
            write.Write("        if len(Waypoint) > 0:") : write.WriteLine()
            ' Only a dock with two or more waypoints has leave-dock nav points; the first of them
            ' is given to the constructor by name.
            write.Write("                dConstructors[pConstructionShip.GetName() + 'Dock' + str(DockNumber)].Waypoint = Waypoint[0].GetName()") : write.WriteLine()
        Next
        ' Closing flushes the buffered text to disk, so the file is complete only after this line.
        write.Close()
        write = Nothing
    End Sub


    ''' <summary>
    ''' The message body is always the same; only the caption changes, gaining an "ERROR : " prefix
    ''' before the optional detail.
    ''' </summary>
    Private Sub errorwin(Optional ByVal capt As String = "")
        capt = "ERROR : " & capt
        MessageBox.Show("Please fill out all fields", capt, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    ''' <summary>
    ''' Returns False at the first problem after showing an error, and True only when both names are
    ''' filled and every dock has waypoints and, in inclusion mode, at least one ship.
    ''' </summary>
    Function checkinput()
        If TextBox10.Text <> "" Then
            CONSTRUCT_SHIP = TextBox10.Text
        Else
            Call errorwin("No ShipScript") : Return False
        End If
        If TextBox11.Text = "" Then
            Call errorwin("No Race") : Return False
        Else
            RACE = TextBox11.Text
        End If
        ' Docks run from 1 to the selector's maximum, so every dock added with Button4 is checked
        ' and generated.
        NumDocks = NumericUpDown3.Maximum
        ' The raw ship text is parsed here, right after NumDocks is set, so the generator reads
        ' ship entries that match the current text.
        Call convert_shiplist()
        For x = 1 To NumDocks
            ' NumWaypoints only grows when Button3 saves, so a dock counts as having waypoints
            ' only after at least one was accepted.
            If NumWaypoints(x) < 1 Then
                Call errorwin("No Waypoints in Dock" & x) : Return False
            End If
            ' Exclusion mode may leave the list empty, since it then uses the race's full list.
            If RemoveShipsFromList(x) = False And ship(x, 0) = "" Then
                Call errorwin("No Ships in Dock" & x) : Return False
            End If
        Next
        Return True
    End Function


    ''' <summary>
    ''' Turns masked text into a number. Digits before the first ',' or '.' form the whole part and
    ''' digits after it the fraction. A '-' counts only as the first character, and every other
    ''' character, such as '+' or a space, is skipped. Example: "01,000" and "01.000" give 0*10 +
    ''' 1*1 + 0*0.1 + 0*0.01 + 0*0.001 = 1, and "-12,5" gives -12.5.
    ''' </summary>
    Function StringToNumber(ByVal Text As String)
        ' Collects each digit in order, with no record of where the separator was; num marks that
        ' split.
        Dim store(20) As Integer
        Dim i, num, tmp, count As Object
        Dim code As Integer
        Dim negative, comma As Boolean
        ' num counts the digits before the first separator, which sets the power of ten for the
        ' first stored digit.
        negative = False : comma = False : num = 0
        count = 0
        ' Characters are checked by their code: 45 is '-', 48 to 57 are the digits, and 44 and 46
        ' are ',' and '.'.
        For i = 0 To Len(Text) - 1
            code = AscW(Text(i))
            ' A '-' anywhere after the first character is ignored, so "1-2" reads as 12.
            If code = 45 And i = 0 Then ' -
                negative = True
            End If
            If code > 47 And code < 58 Then ' numbers
                If comma = False Then
                    num += 1
                End If
                store(count) = code - 48
                count += 1
            End If
            ' Once set, the flag stays set, so digits after any later separator also count as
            ' fraction digits.
            If code = 44 Or code = 46 Then ' , or .
                comma = True
            End If
        Next
        tmp = 0
        ' The loop also reads store(count), the slot after the last digit, which is still 0 and
        ' adds nothing. Example: "+00150" stores 0,0,1,5,0 with num 5, giving 1*10^2 + 5*10^1 =
        ' 150.
        For i = 0 To count
            tmp += store(i) * 10 ^ (num - (i + 1))
        Next
        ' The sign is applied after the sum, so "-00,500" gives -0.5.
        If negative = True Then : tmp = tmp * -1 : End If
        Return tmp
    End Function

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' The dialog defaults to Cancel, and nothing is stored unless OK is chosen.
        If MessageBox.Show("Are you shure you want to add/modify this waypoint? - You wont be able to undo this step!", "Are you shure?", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.OK Then
            ' All nine masks must be complete; a partly typed field rejects the whole waypoint.
            If MaskedTextBox2.MaskCompleted And MaskedTextBox3.MaskCompleted And MaskedTextBox4.MaskCompleted And MaskedTextBox5.MaskCompleted And MaskedTextBox6.MaskCompleted And MaskedTextBox7.MaskCompleted And MaskedTextBox8.MaskCompleted And MaskedTextBox9.MaskCompleted And MaskedTextBox10.MaskCompleted Then                ' Checks if all values are filled out
                ' A waypoint whose nine values all parse to 0 is rejected, even though each field
                ' is valid on its own.
                If StringToNumber(MaskedTextBox2.Text) = 0 And StringToNumber(MaskedTextBox3.Text) = 0 And StringToNumber(MaskedTextBox4.Text) = 0 And StringToNumber(MaskedTextBox5.Text) = 0 And StringToNumber(MaskedTextBox6.Text) = 0 And StringToNumber(MaskedTextBox7.Text) = 0 And StringToNumber(MaskedTextBox8.Text) = 0 And StringToNumber(MaskedTextBox9.Text) = 0 And StringToNumber(MaskedTextBox10.Text) = 0 Then                    ' Checks if its not all 0,0,...
                    Call errorwin() : Exit Sub : End If
                ' The masked text is stored, not a number; StringToNumber parses it only when the
                ' plugin is written.
                Waypoints(NumericUpDown3.Value, NumericUpDown1.Value, 0) = MaskedTextBox2.Text : Waypoints(NumericUpDown3.Value, NumericUpDown1.Value, 1) = MaskedTextBox3.Text : Waypoints(NumericUpDown3.Value, NumericUpDown1.Value, 2) = MaskedTextBox4.Text
                Waypoints(NumericUpDown3.Value, NumericUpDown1.Value, 3) = MaskedTextBox5.Text : Waypoints(NumericUpDown3.Value, NumericUpDown1.Value, 4) = MaskedTextBox6.Text : Waypoints(NumericUpDown3.Value, NumericUpDown1.Value, 5) = MaskedTextBox7.Text
                Waypoints(NumericUpDown3.Value, NumericUpDown1.Value, 6) = MaskedTextBox8.Text : Waypoints(NumericUpDown3.Value, NumericUpDown1.Value, 7) = MaskedTextBox9.Text : Waypoints(NumericUpDown3.Value, NumericUpDown1.Value, 8) = MaskedTextBox10.Text
                ' ^ Saves the waypointvalues to the matching space of the global array

                If NumericUpDown1.Value = NumericUpDown1.Maximum Then : NumericUpDown1.Maximum += 1 : End If ' Will add a new place in the array if possible
                ' Example: with no waypoints the maximum is 1. Saving slot 1 raises it to 2 and
                ' sets the count to 1. Editing an earlier slot leaves both unchanged.
                NumWaypoints(NumericUpDown3.Value) = NumericUpDown1.Maximum - 1 ' Updates the number of waypoints to the number of parallel array-spaces
            Else
                Call errorwin()
            End If
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' The dialog defaults to Cancel; there is no way to remove a dock once it is added.
        If MessageBox.Show("Do you really want to add a new Dock? - This step can NOT be undone", "Are you shure?", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.OK Then
            ' Moving the selector to the new maximum fires NumericUpDown3_ValueChanged, which
            ' fills the new dock's defaults and shows its empty controls.
            NumericUpDown3.Maximum += 1 : NumericUpDown3.Value = NumericUpDown3.Maximum
        End If

    End Sub

    ''' <summary>
    ''' Fills all nine fields of the selected dock and waypoint slot, first storing the default text
    ''' in any slot not yet visited, so the array and the fields match.
    ''' </summary>
    Private Sub updatewaypoints()
        ' The empty slot past the last saved waypoint also receives defaults here, but
        ' NumWaypoints does not count it, so the generator never writes it.
        If Waypoints(NumericUpDown3.Value, NumericUpDown1.Value, 0) = Nothing Then : Waypoints(NumericUpDown3.Value, NumericUpDown1.Value, 0) = "+00000" : End If
        MaskedTextBox2.Text = Waypoints(NumericUpDown3.Value, NumericUpDown1.Value, 0)
        If Waypoints(NumericUpDown3.Value, NumericUpDown1.Value, 1) = Nothing Then : Waypoints(NumericUpDown3.Value, NumericUpDown1.Value, 1) = "+00000" : End If
        MaskedTextBox3.Text = Waypoints(NumericUpDown3.Value, NumericUpDown1.Value, 1)
        If Waypoints(NumericUpDown3.Value, NumericUpDown1.Value, 2) = Nothing Then : Waypoints(NumericUpDown3.Value, NumericUpDown1.Value, 2) = "+00000" : End If
        MaskedTextBox4.Text = Waypoints(NumericUpDown3.Value, NumericUpDown1.Value, 2)
        'Second Row
        If Waypoints(NumericUpDown3.Value, NumericUpDown1.Value, 3) = Nothing Then : Waypoints(NumericUpDown3.Value, NumericUpDown1.Value, 3) = "+00000" : End If
        MaskedTextBox5.Text = Waypoints(NumericUpDown3.Value, NumericUpDown1.Value, 3)
        If Waypoints(NumericUpDown3.Value, NumericUpDown1.Value, 4) = Nothing Then : Waypoints(NumericUpDown3.Value, NumericUpDown1.Value, 4) = "+00000" : End If
        MaskedTextBox6.Text = Waypoints(NumericUpDown3.Value, NumericUpDown1.Value, 4)
        If Waypoints(NumericUpDown3.Value, NumericUpDown1.Value, 5) = Nothing Then : Waypoints(NumericUpDown3.Value, NumericUpDown1.Value, 5) = "+00000" : End If
        MaskedTextBox7.Text = Waypoints(NumericUpDown3.Value, NumericUpDown1.Value, 5)
        'Third Row
        If Waypoints(NumericUpDown3.Value, NumericUpDown1.Value, 6) = Nothing Then : Waypoints(NumericUpDown3.Value, NumericUpDown1.Value, 6) = "+00000" : End If
        MaskedTextBox8.Text = Waypoints(NumericUpDown3.Value, NumericUpDown1.Value, 6)
        If Waypoints(NumericUpDown3.Value, NumericUpDown1.Value, 7) = Nothing Then : Waypoints(NumericUpDown3.Value, NumericUpDown1.Value, 7) = "+00000" : End If
        MaskedTextBox9.Text = Waypoints(NumericUpDown3.Value, NumericUpDown1.Value, 7)
        If Waypoints(NumericUpDown3.Value, NumericUpDown1.Value, 8) = Nothing Then : Waypoints(NumericUpDown3.Value, NumericUpDown1.Value, 8) = "+00000" : End If
        MaskedTextBox10.Text = Waypoints(NumericUpDown3.Value, NumericUpDown1.Value, 8)
    End Sub

    ''' <summary>
    ''' Selecting another waypoint slot only reloads the fields; nothing is stored until Button3 is
    ''' clicked.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        Call updatewaypoints()
    End Sub

    ''' <summary>
    ''' Only complete masks are stored, so while the user is typing the dock keeps its last complete
    ''' value.
    ''' </summary>
    Private Sub MaskedTextBox11_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaskedTextBox11.TextChanged
        If MaskedTextBox11.MaskCompleted Then
            ProtectionShieldPowerPerSecond(NumericUpDown3.Value, 0) = MaskedTextBox11.Text
        End If
    End Sub

    ''' <summary>
    ''' Same rule as for the shield field: incomplete text never replaces the stored value.
    ''' </summary>
    Private Sub MaskedTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaskedTextBox1.TextChanged
        If MaskedTextBox1.MaskCompleted Then
            OnlyUndockWhenNeeded(NumericUpDown3.Value, 0) = MaskedTextBox1.Text
        End If
    End Sub

    ''' <summary>
    ''' Splits each dock's text at commas. Spaces, CR and LF are dropped before a name starts, CR
    ''' and LF inside a name are dropped, and spaces after a name starts are kept. Example:
    ''' "Sovereign, Galaxy, Akira," + CRLF + "Nebula, Shuttle" gives five entries, 0 to 4, so
    ''' NumShips is 4.
    ''' </summary>
    Private Sub convert_shiplist()
        Dim found, allowed As Boolean
        For i = 1 To NumDocks
            found = False
            ' Only the first entry is reset; entries past the new NumShips may keep old text, but
            ' no loop reads beyond NumShips.
            NumShips(i) = 0
            ship(i, NumShips(i)) = ""
            For j = 0 To Len(shiplist(i)) - 1
                ' Only space, comma, CR and LF are treated specially; every other character,
                ' including tabs, becomes part of a name.
                allowed = shiplist(i)(j) <> " " And shiplist(i)(j) <> "," And shiplist(i)(j) <> vbCr And shiplist(i)(j) <> vbLf
                If allowed = True Then
                    ship(i, NumShips(i)) = ship(i, NumShips(i)) & shiplist(i)(j)
                    found = True
                Else
                    ' Spaces inside or after a name are kept, so "Akira ," yields "Akira " with a
                    ' trailing space.
                    If shiplist(i)(j) = " " And found = True Then
                        ship(i, NumShips(i)) = ship(i, NumShips(i)) & shiplist(i)(j)
                    ElseIf shiplist(i)(j) = "," Then
                        NumShips(i) += 1
                        ship(i, NumShips(i)) = ""
                        found = False
                    End If
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' Keeps the raw text of the shown dock up to date on every edit; it is parsed only in
    ''' checkinput.
    ''' </summary>
    Private Sub TextBox12_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox12.TextChanged
        shiplist(NumericUpDown3.Value) = TextBox12.Text
    End Sub

    ''' <summary>
    ''' Clicking these labels only shows help text and changes no stored data.
    ''' </summary>
    Private Sub Label16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label16.Click
        MessageBox.Show("Ships will be build, but they only leave the dock if the condition is fulfilled", "Help", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub Label17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label17.Click
        MessageBox.Show("This will create a shield around the ship beeing build." & nextline & "This number represents the recharge speed of the shield in points, the maximum condition is 1000 times as strong as this number." & nextline & "This Feature is using the ships shieldgenerator, so if it has no shield generator it may cause errors.", "Help", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Private Sub Label18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label18.Click
        MessageBox.Show("If enabled this will load all ships from your selected RACE and exclude all ships listed below, if not only the listed ships will be used to construct.", "Help", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click
        MessageBox.Show("Type in the ships seperated by ',' spaces AFTER the ',' and returns will be ignored." & nextline & "Example is given; click into the box at least once to use this example", "Help", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click
        MessageBox.Show("Select the waypoint, change its values, and click 'Accept', like mentioned above the first waypoint has to be filled out.", "Help", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.Click
        MessageBox.Show("The position relative to the constructing base where the ship will be built.", "Help", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub Label7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label7.Click
        MessageBox.Show("A vector with the length of '1' representing the 'forward' direction of the ship on this position.", "Help", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click
        MessageBox.Show("A vector with the length of '1' representing the 'up' direction of the ship on this position.", "Help", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
End Class
