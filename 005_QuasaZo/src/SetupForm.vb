' Edits the shared Options settings and refreshes the weather data when saved. Load copies the
' current Options into the checkboxes, text boxes and colour radio buttons, and fills the state
' combo from strState after GetStates. Picking a state calls GetStations and lists the resulting
' Station array, and picking a row copies that station into Options. The checkbox and radio
' handlers write Options as soon as they change, and Cancel only closes the form without undoing
' them. Save persists the settings, fetches current conditions through UpdateInfo and then closes;
' each handler that has a Try block shows an exception in a message box instead of passing it on.
Imports QuasaZo.WeatherModule
Imports QuasaZo.RegistryModule

Public Class SetupForm
    ''' <summary>
    ''' Text of the chosen combo item, which is passed to GetStations.
    ''' </summary>
    Dim _SelectedState As String
    ''' <summary>
    ''' Row in lvwStations and, because the rows are built in order, the same index into Station.
    ''' </summary>
    Dim _SelectedIndex As Integer

    Private Sub SetupForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Form Caption
            Text = My.Application.Info.Title & " Setup"

            ' General Tab
            chkStartTray.Checked = Options.StartTray
            ' Setting Checked in code does not raise Click, so the Click handlers below, and
            ' SetStartWindows, do not run during load.
            chkStartWindows.Checked = Options.StartWindows

            ' Load Settings
            txtLocation.Text = Options.Location
            txtStation.Text = Options.Station

            'Load states array
            GetStates()

            ' Fill the state combobox
            Dim i As Integer
            ' An empty strState gives UBound -1, so the loop adds nothing. If strState is Nothing,
            ' UBound throws and the Catch below reports it.
            For i = 0 To UBound(strState)
                cboState.Items.Add(strState(i))
            Next

            Dim IconColor As String = Options.IconColor

            ' Setting a radio button's Checked raises its CheckedChanged handler, which writes the
            ' same colour back into Options. A value matching none of these leaves no button
            ' checked and Options.IconColor unchanged.
            If IconColor = "Black" Then
                rbtBlack.Checked = True
            ElseIf IconColor = "Blue" Then
                rbtBlue.Checked = True
            ElseIf IconColor = "Cyan" Then
                rbtCyan.Checked = True
            ElseIf IconColor = "Green" Then
                rbtGreen.Checked = True
            ElseIf IconColor = "Magenta" Then
                rbtMagenta.Checked = True
            ElseIf IconColor = "Red" Then
                rbtRed.Checked = True
            ElseIf IconColor = "Yellow" Then
                rbtYellow.Checked = True
            ElseIf IconColor = "White" Then
                rbtWhite.Checked = True
            End If

        Catch ex As Exception
            MessageBox.Show("An error has occurred in procedure""SetupForm_Load""" & vbCrLf & _
                "The system returned the following information:" & vbCrLf & _
                "Source: " & ex.Source & vbCrLf & _
                "Description: " & ex.Message, My.Application.Info.Title, _
                MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Fills CurWX from Options.URL. The icon and the weather registry are updated only when
    ''' GetStationData returns True. A False result does nothing and shows no message.
    ''' </summary>
    Private Shared Sub UpdateInfo()
        Try
            'Get current conditions
            If GetStationData(Options.URL, CurWX) = True Then
                'Update the icon
                StartupForm.UpdateIcon()

                'Write weather registry
                WriteWeatherRegistry()
            End If

        Catch ex As Exception
            MessageBox.Show("An error has occurred in procedure""UpdateInfo""" & vbCrLf & _
                "The system returned the following information:" & vbCrLf & _
                "Source: " & ex.Source & vbCrLf & _
                "Description: " & ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        'Close the form
        Me.Close()
    End Sub

    ''' <summary>
    ''' Save order: persist Options, read them back, write the weather registry, show the loading
    ''' indicator, fetch, then close. WriteWeatherRegistry runs again inside UpdateInfo after a
    ''' successful fetch.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        'Write configuration to Registry
        WriteRegistry()

        'Read settings from Registry
        ReadRegistry()

        'Write Weather Registry
        WriteWeatherRegistry()

        lblLoading.Visible = True
        prgLoading.Visible = True
        ' UpdateInfo runs on the UI thread and blocks painting until it returns, so DoEvents lets
        ' the label and progress bar draw first.
        System.Windows.Forms.Application.DoEvents()

        'Update weather info
        UpdateInfo()

        'Close the form
        Me.Close()
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Try
            'Reset Progress Bar
            prgUpdate.Style = ProgressBarStyle.Blocks
            prgUpdate.Minimum = 0
            prgUpdate.Maximum = 100

            'Download new Station List
            DownloadStationList()

        Catch ex As Exception
            MessageBox.Show("An error has occurred in procedure""btnUpdate_Click""" & vbCrLf & _
            "The system returned the following information:" & vbCrLf & _
            "Source: " & ex.Source & vbCrLf & _
            "Description: " & ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub chkStartWindows_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkStartWindows.Click
        ' Checked already holds the new state when Click fires. The start-with-Windows change is
        ' applied here at once, not at Save.
        If chkStartWindows.Checked = True Then
            Options.StartWindows = True
            QuasaZo.WeatherModule.SetStartWindows()
        Else
            Options.StartWindows = False
            QuasaZo.WeatherModule.SetNoStartWindows()
        End If
    End Sub

    Private Sub chkStartTray_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkStartTray.Click
        If chkStartTray.Checked = True Then
            ' Only Options changes here; it is written to the registry when Save is clicked.
            Options.StartTray = True
        Else
            Options.StartTray = False
        End If
    End Sub

    Private Sub rbtBlack_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtBlack.CheckedChanged
        ' CheckedChanged fires on both the button being unchecked and the one being checked. This
        ' test makes only the newly chosen colour get written. The same pattern is used in every
        ' handler below.
        If rbtBlack.Checked = True Then
            Options.IconColor = "Black"
        End If
    End Sub

    Private Sub rbtBlue_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtBlue.CheckedChanged
        If rbtBlue.Checked = True Then
            Options.IconColor = "Blue"
        End If
    End Sub

    Private Sub rbtCyan_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtCyan.CheckedChanged
        If rbtCyan.Checked = True Then
            Options.IconColor = "Cyan"
        End If
    End Sub

    Private Sub rbtGreen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtGreen.CheckedChanged
        If rbtGreen.Checked = True Then
            Options.IconColor = "Green"
        End If
    End Sub

    Private Sub rbtMagenta_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtMagenta.CheckedChanged
        If rbtMagenta.Checked = True Then
            Options.IconColor = "Magenta"
        End If
    End Sub

    Private Sub rbtRed_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtRed.CheckedChanged
        If rbtRed.Checked = True Then
            Options.IconColor = "Red"
        End If
    End Sub

    Private Sub rbtYellow_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtYellow.CheckedChanged
        If rbtYellow.Checked = True Then
            Options.IconColor = "Yellow"
        End If
    End Sub

    Private Sub rbtWhite_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtWhite.CheckedChanged
        If rbtWhite.Checked = True Then
            Options.IconColor = "White"
        End If
    End Sub

    ''' <summary>
    ''' Example: choosing a state reloads Station for it, empties the list and adds one row per
    ''' station with ID and name columns. If SelectedItem is Nothing, ToString throws and the error
    ''' is shown.
    ''' </summary>
    Private Sub cboState_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboState.SelectedIndexChanged
        Try
            'Variable Declarations
            Dim i As Integer = 0

            'Get selected state
            _SelectedState = cboState.SelectedItem.ToString()


            'Get stations in selected state
            GetStations(_SelectedState)

            'Clear list of stations
            lvwStations.Items.Clear()

            'Populate station list
            For i = 0 To UBound(Station)
                ' Row i of the list must stay Station(i); the selection handler indexes Station by
                ' list row, so don't sort or filter this list.
                lvwStations.Items.Add(Station(i).StationID)
                ' The list was just cleared, so Items(i) is the row added on the line above.
                lvwStations.Items(i).SubItems.Add(Station(i).StationName)
            Next

        Catch ex As Exception
            MessageBox.Show("An error has occurred in procedure""cboState_SelectedIndexChanged""" & vbCrLf & _
                            "The system returned the following information:" & vbCrLf & _
                            "Source: " & ex.Source & vbCrLf & _
                            "Description: " & ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub lvwStations_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwStations.SelectedIndexChanged
        Try

            'Variable Declarations
            Dim i As Integer
            ' MultiSelect is off, so this holds at most one index. With nothing selected (the
            ' event also fires on deselection) the handler returns and the previous options are
            ' kept.
            Dim lvi As ListView.SelectedIndexCollection = lvwStations.SelectedIndices
            If lvi.Count = 0 Then Exit Sub

            'Get selected index
            For Each i In lvi
                ' With single selection this loop runs once and leaves that row's index.
                _SelectedIndex = i
            Next i

            'Write selected station to options
            txtStation.Text = lvwStations.Items(_SelectedIndex).Text
            ' SubItems(1) is the station name column added when the list was filled. SubItems(0)
            ' is the same text as the item's Text.
            txtLocation.Text = lvwStations.Items(_SelectedIndex).SubItems(1).Text
            ' Options changes right away, so the station sticks even if the form is later
            ' cancelled. It reaches the registry only through Save.
            Options.State = Station(_SelectedIndex).State
            Options.Station = Station(_SelectedIndex).StationID
            Options.Location = Station(_SelectedIndex).StationName
            Options.URL = Station(_SelectedIndex).XmlUrl

        Catch ex As Exception
            MessageBox.Show("An error has occurred in procedure""lvwStations_SelectedIndexChanged""" & vbCrLf & _
                            "The system returned the following information:" & vbCrLf & _
                            "Source: " & ex.Source & vbCrLf & _
                            "Description: " & ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
