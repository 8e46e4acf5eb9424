Public Class SavePlaylistDialog

   Private _SelectedDate As DateTime
   Private _FileName As String

   ' when open form sets date picker to start of day---defaults to midnight.
   Private Sub SavePlaylistDialog_Load(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) _
                                  Handles MyBase.Load
      Dim temp As DateTime
      temp = DateTimePickerTime.Value
      DateTimePickerTime.Value = New DateTime(temp.Year, temp.Month, temp.Day, 0, 0, 0)
      ' MinDate is today (Mono's calendar refuses a MinDate after its selection), so earlier days can't be picked but today still can.
      MonthCalendarDate.MinDate = DateTime.Today
   End Sub

   ' the day from the calendar, the hour and minute from the time picker
   Private Sub DateTimePickerTime_ValueChanged(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) _
                                  Handles DateTimePickerTime.ValueChanged, MonthCalendarDate.DateChanged
      Dim day As DateTime = MonthCalendarDate.SelectionStart
      _SelectedDate = New DateTime(day.Year, day.Month, day.Day, DateTimePickerTime.Value.Hour, DateTimePickerTime.Value.Minute, 0)
   End Sub

   ' done getting date and time
   Private Sub ButtonOK_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) _
                                    Handles ButtonOK.Click
      ' FileName stays Nothing unless OK is clicked.
      _FileName = GetPlaylistName(_SelectedDate)
      DialogResult = DialogResult.OK
      Close()
   End Sub

   ' cancel at the last minute
   Private Sub ButtonCancel_Click(ByVal sender As System.Object, _
                                        ByVal e As System.EventArgs) _
                                        Handles ButtonCancel.Click

      DialogResult = DialogResult.Cancel
      Close()
   End Sub

   Public ReadOnly Property FileName() As String
      Get
         Return _FileName
      End Get
   End Property

   ''' <summary>
   ''' Builds "E" + year + two-digit month, day, hour (0-23) and minute + ".xml". For example, 21:05
   ''' contributes "2105". Four-digit years keep names the same length, so they sort by time.
   ''' </summary>
   Private Shared Function GetPlaylistName(ByVal playlistDate As DateTime) As String
      Dim adjustedHour As String
      Dim adjustedMinute As String
      Dim adjustedMonth As String
      Dim adjustedYear As String
      Dim adjustedDay As String

      ' The year is not padded, unlike the other parts.
      adjustedYear = playlistDate.Year.ToString
      adjustedMonth = playlistDate.Month.ToString
      If adjustedMonth.Length = 1 Then
         adjustedMonth = "0" + adjustedMonth
      End If
      adjustedDay = playlistDate.Day.ToString
      If adjustedDay.Length = 1 Then
         adjustedDay = "0" + adjustedDay
      End If
      adjustedHour = playlistDate.Hour.ToString
      If adjustedHour.Length = 1 Then
         adjustedHour = "0" + adjustedHour
      End If
      adjustedMinute = playlistDate.Minute.ToString
      If adjustedMinute.Length = 1 Then
         adjustedMinute = "0" + adjustedMinute
      End If

      Dim playlistName As String

      playlistName = "E" + adjustedYear + adjustedMonth + adjustedDay + adjustedHour + adjustedMinute + ".xml"
      Return playlistName
   End Function

End Class
