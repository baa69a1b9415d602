''' <summary>
''' Options dialog that loads settings from vFit.ini in the application's startup folder into radio
''' buttons and text boxes, then on OK writes them back and pushes them into the main form. Radio
''' handlers copy the chosen option as a code string into the Tag of its group control, and those
''' Tags are what get saved and compared. SetRef must run before the form loads, because Load and
''' every button handler use the main-form reference. The fLoading flag stays set while Load fills
''' the controls, so the English/metric handlers do not convert values read from the file.
''' </summary>
Public Class frmOption
    Dim fMain As Form1
    Dim ini As New cFileIni.cFileIni
    Dim vectorProINI As String = Application.StartupPath & "\vFit.ini"
    ''' <summary>
    ''' Cleared only at the end of Load; until then the unit-system handlers exit at once.
    ''' </summary>
    Dim fLoading As Boolean = True
    ' Sub - FormClosed
    ' 
    'Description:  fired when the form closes       
    Private Sub frmOption_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        fMain.Refresh()
    End Sub

    ' Sub - Load
    ' 
    'Description:  fired when the form loads       
    Private Sub frmOption_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Repaint daquari buttons  (fixes rendering problem with the buttons)
        butDefault.Height += 1 : butDefault.Height -= 1
        butOk.Height += 1 : butOk.Height -= 1
        butCancel.Height += 1 : butCancel.Height -= 1
        ' Fills all other controls first; the analysis type read next falls back to Carry when the
        ' key is missing or unrecognised.
        GetIniInfo()
        Select Case ini.GetIniKeyValue(vectorProINI, "Analysis", "Type", "")
            Case "Carry"
                radCarry.Checked = True
            Case "Total"
                radTotal.Checked = True
            Case "Roll"
                radRoll.Checked = True
            Case Else
                radCarry.Checked = True
        End Select
        ' Clearing this after all controls are set means later English/metric clicks convert the
        ' weather fields.
        fLoading = False
    End Sub

    ' Set reference from main to options form
    Public Sub SetRef(ByRef fm As Form1)
        fMain = fm
        Me.Focus()
    End Sub

    Private Sub GetIniInfo()
        ' Handedness comes from the main form, not the INI; any value other than "Left-handed"
        ' selects right-handed.
        If fMain.Default_Hand = "Left-handed" Then radLeft.Checked = True Else radRight.Checked = True

        ' Perf Index
        grpScore.Tag = ini.GetIniKeyValue(vectorProINI, "Setup", "PerformanceIndex", "")
        ' The Tag keeps the stored code; "LE" and any unknown or missing value both select the
        ' vector option.
        Select Case grpScore.Tag
            Case "None"
                radNone.Checked = True
            Case "PTI"
                radPTI.Checked = True
            Case "LE"
                radVector.Checked = True
            Case Else
                radVector.Checked = True
        End Select

        ' Measurements
        grpUnits.Tag = ini.GetIniKeyValue(vectorProINI, "Setup", "DistanceDisplay", "")
        Select Case grpUnits.Tag
            Case "Yards"
                radYards.Checked = True
            Case "Feet"
                radFeet.Checked = True
            Case "Meters"
                radMeters.Checked = True
            Case Else
                radYards.Checked = True
                ' Set directly as well, because the radio may already be checked, and then no
                ' CheckedChanged event would write the Tag.
                grpUnits.Tag = "Yards"
        End Select
        panSpeed.Tag = ini.GetIniKeyValue(vectorProINI, "Setup", "SpeedDisplay", "")
        Select Case panSpeed.Tag
            Case "MPH"
                radMPH.Checked = True
            Case "FPS"
                radFPS.Checked = True
            Case "KPH"
                radKMH.Checked = True
            Case "MPS"
                radMS.Checked = True
            Case Else
                radMPH.Checked = True
                panSpeed.Tag = "MPH"
        End Select
        ' Anything other than "English", including a missing key, is treated as metric.
        If ini.GetIniKeyValue(vectorProINI, "Weather", "Units", "") = "English" Then
            radEnglish.Checked = True
            Label4.Text = "Altitude (Feet)"
        Else
            radMetric.Checked = True
            Label4.Text = "Altitude (meters)"
        End If
        ' Fields receive the raw saved strings, already in the unit system saved with them.
        txtAlt.Text = ini.GetIniKeyValue(vectorProINI, "Weather", "Altitude", "")
        txtTemp.Text = ini.GetIniKeyValue(vectorProINI, "Weather", "Temperature", "")
        txtBar.Text = ini.GetIniKeyValue(vectorProINI, "Weather", "Barometer", "")
        txtHum.Text = ini.GetIniKeyValue(vectorProINI, "Weather", "Humidity", "")
        txtWind.Text = ini.GetIniKeyValue(vectorProINI, "Weather", "WindSpeed", "")
        txtWindir.Text = ini.GetIniKeyValue(vectorProINI, "Weather", "WindDir", "")

    End Sub

    ' Sub - radYards_CheckedChanged
    ' 
    'Description:  Fired when radio buttons are selected or de-selected on the Options form
    Private Sub radYards_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radYards.CheckedChanged
        ' The Tag string is saved under Setup/DistanceDisplay on OK and compared against the main
        ' form's distUnit.
        grpUnits.Tag = "Yards"
    End Sub

    '  Sub - radFeet_CheckedChanged
    ' 
    'Description: Fired when radio buttons are selected or de-selected on the Options form        
    Private Sub radFeet_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radFeet.CheckedChanged
        grpUnits.Tag = "Feet"
    End Sub

    '  Sub - radMeters_CheckedChanged
    ' 
    'Description: Fired when radio buttons are selected or de-selected on the Options form        
    Private Sub radMeters_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radMeters.CheckedChanged
        grpUnits.Tag = "Meters"
    End Sub

    Private Sub radMPH_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radMPH.CheckedChanged
        panSpeed.Tag = "MPH"
    End Sub

    Private Sub radFPS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radFPS.CheckedChanged
        panSpeed.Tag = "FPS"
    End Sub

    Private Sub radKMH_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radKMH.CheckedChanged
        ' Writes "KPH", the same code GetIniInfo matches when it selects this button.
        panSpeed.Tag = "KPH"
    End Sub

    Private Sub radMS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radMS.CheckedChanged
        panSpeed.Tag = "MPS"
    End Sub

    Private Sub radNone_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radNone.CheckedChanged
        grpScore.Tag = "None"
    End Sub

    Private Sub radVector_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radVector.CheckedChanged
        ' The vector option is stored as "LE", the code GetIniInfo maps back to radVector.
        grpScore.Tag = "LE"
    End Sub

    Private Sub radPTI_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radPTI.CheckedChanged
        grpScore.Tag = "PTI"
    End Sub

    Private Sub radMetric_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radMetric.CheckedChanged
        ' Setting the radio in GetIniInfo raises this event, but the fields then hold saved values
        ' that need no conversion.
        If fLoading Then Exit Sub
        ' The event also fires on the radio being unchecked, so only the newly checked side
        ' converts, once per toggle.
        If Not radMetric.Checked Then Exit Sub

        ' Val reads the leading number, so blank or non-numeric text becomes 0. Example: 29.92
        ' inHg becomes 1013.00, 70 F becomes 21.1, 1000 ft becomes 304.8 m, and 10 mph becomes 4.5
        ' m/s. Humidity and wind direction are unitless and left as they are.
        txtBar.Text = Format((Val(txtBar.Text) * 1013 / 29.92), "0.00")       ' millibars
        txtTemp.Text = Format(5 / 9 * (Val(txtTemp.Text) - 32), "0.0")        ' Fahrenheit to Celsius
        txtAlt.Text = Format(Val(txtAlt.Text) * 0.3048, "0.0")
        txtWind.Text = Format(Val(txtWind.Text) * 0.44704, "0.0")
        Label4.Text = "Altitude (meters)"
    End Sub

    Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.Click
    End Sub

    Private Sub radEnglish_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radEnglish.CheckedChanged
        If fLoading Then Exit Sub
        If Not radEnglish.Checked Then Exit Sub

        ' Inverse of the metric conversion. Example: 1013 becomes 29.92 and 21.1 C becomes 70.0 F.
        ' Each toggle rounds to the shown decimals, so repeated toggling can shift values
        ' slightly.
        txtBar.Text = Format((Val(txtBar.Text) * 29.92 / 1013), "0.00")
        txtTemp.Text = Format(1.8 * Val(txtTemp.Text) + 32, "0.0")
        txtAlt.Text = Format(Val(txtAlt.Text) / 0.3048, "0.0")
        txtWind.Text = Format(Val(txtWind.Text) / 0.44704, "0.0")
        Label4.Text = "Altitude (Feet)"
    End Sub

    ''' <summary>
    ''' Applies the settings. It updates handedness, writes the analysis type and weather to the
    ''' INI, then updates the display units and re-runs the analysis on the main form before
    ''' closing.
    ''' </summary>
    Private Sub butOk_button_Click() Handles butOk.button_Click
        Dim fUpdateAll As Boolean = False
        If radRight.Checked Then
            fMain.Default_Hand = "Right-handed"
            ' The current hand changes only while the main form's customer label contains
            ' "Select"; otherwise only the default hand is updated.
            If InStr(fMain.lCustName.Text, "Select") > 0 Then
                fMain.vd.Set_Hand(VectorData.vData.Hand.Right_Hand)
                fMain.Hand = fMain.Default_Hand
            End If
        Else
            fMain.Default_Hand = "Left-handed"
            If InStr(fMain.lCustName.Text, "Select") > 0 Then
                fMain.vd.Set_Hand(VectorData.vData.Hand.Left_Hand)
                fMain.Hand = fMain.Default_Hand
            End If
        End If
        ' The three analysis radios are exclusive, so exactly one of these blocks sets the
        ' distance type and writes its key.
        If radCarry.Checked Then
            fMain.Analysis.Distance_Analyzed = cAnalysis.cAnalysis.Flight_Distance.Carry
            ini.WriteIniKeyValue(vectorProINI, "Analysis", "Type", "Carry")
        End If
        If radTotal.Checked Then
            fMain.Analysis.Distance_Analyzed = cAnalysis.cAnalysis.Flight_Distance.TotalDistance
            ini.WriteIniKeyValue(vectorProINI, "Analysis", "Type", "Total")
        End If
        If radRoll.Checked Then
            fMain.Analysis.Distance_Analyzed = cAnalysis.cAnalysis.Flight_Distance.Roll
            ini.WriteIniKeyValue(vectorProINI, "Analysis", "Type", "Roll")
        End If
        If radEnglish.Checked Then
            ini.WriteIniKeyValue(vectorProINI, "Weather", "Units", "English")
        Else
            ini.WriteIniKeyValue(vectorProINI, "Weather", "Units", "Metric")
        End If
        ' Text is trimmed but not validated; the numbers are stored in whichever unit system was
        ' just saved under Units.
        ini.WriteIniKeyValue(vectorProINI, "Weather", "Altitude", Trim(txtAlt.Text))
        ini.WriteIniKeyValue(vectorProINI, "Weather", "Humidity", Trim(txtHum.Text))
        ini.WriteIniKeyValue(vectorProINI, "Weather", "Temperature", Trim(txtTemp.Text))
        ini.WriteIniKeyValue(vectorProINI, "Weather", "Barometer", Trim(txtBar.Text))
        ini.WriteIniKeyValue(vectorProINI, "Weather", "WindSpeed", Trim(txtWind.Text))
        ini.WriteIniKeyValue(vectorProINI, "Weather", "WindDir", Trim(txtWindir.Text))
        ' this will reset the current golf ball flight analysis based on new weather settings 
        fMain.SetWeatherMemory()

        ini.WriteIniKeyValue(vectorProINI, "Setup", "DistanceDisplay", grpUnits.Tag) : ini.WriteIniKeyValue(vectorProINI, "Setup", "SpeedDisplay", panSpeed.Tag)
        ini.WriteIniKeyValue(vectorProINI, "Setup", "PerformanceIndex", grpScore.Tag)
        ' Compares against the main form's current units before they are overwritten; only a real
        ' change resets and reloads the grid.
        If grpUnits.Tag <> fMain.distUnit Or panSpeed.Tag <> fMain.speedUnit Then
            fUpdateAll = True
            fMain.distUnit = grpUnits.Tag
            fMain.speedUnit = panSpeed.Tag
            ' resets grid
            fMain.resetGrid()
            ' reloads grid
            fMain.reloadGrid()
        End If
        ' Assigned again outside the If so the main form always ends with the dialog's units.
        fMain.distUnit = grpUnits.Tag : fMain.speedUnit = panSpeed.Tag
        fMain.getCurrentMeasureType()
        ' Navigation runs only after a unit change and when the grid has more than one row.
        If fUpdateAll And fMain.grdShot.Rows.Count > 1 Then
            fMain.grdNavigate(2, fMain.grdShot.Rows.Count)
        End If
        ' Re-runs the analysis so results reflect the new weather, analysis type and units.
        fMain.butAnalyze_button_Click()
        fMain.Refresh()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Nothing is written here, so edits made in the dialog are discarded.
    ''' </summary>
    Private Sub butCancel_button_Click() Handles butCancel.button_Click
        ' repaint the main form
        fMain.Refresh()
        Me.Close()
    End Sub

    Private Sub butDefault_button_Click() Handles butDefault.button_Click
        ' reset the weather fields to their default values
        txtAlt.Text = 0
        txtTemp.Text = 70 : txtBar.Text = 29.92 : txtHum.Text = 20 : txtWind.Text = 0 : txtWindir.Text = 0
        ' In metric mode the defaults are converted as in radMetric_CheckedChanged: 70 becomes
        ' 21.1, 29.92 becomes 1013.00, and the zeros become 0.0.
        If radMetric.Checked Then
            txtBar.Text = Format((Val(txtBar.Text) * 1013 / 29.92), "0.00")       ' millibars
            txtTemp.Text = Format(5 / 9 * (Val(txtTemp.Text) - 32), "0.0")        ' Fahrenheit to Celsius
            txtAlt.Text = Format(Val(txtAlt.Text) * 0.3048, "0.0")
            txtWind.Text = Format(Val(txtWind.Text) * 0.44704, "0.0")
        End If
    End Sub

    Private Sub butCancel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCancel.Load

    End Sub

    Private Sub butOk_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOk.Load

    End Sub
End Class
