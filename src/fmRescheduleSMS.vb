' Moves the scheduled SMS messages selected in the main controller's grid to a new date and time
' chosen in this dialog. On OK, each selected row is updated in tbOutboxSCD over one OLE DB
' connection, and the grid is then refilled so the new times show.
Imports System.Data.OleDb
Public Class fmRescheduleSMS

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()

        With fmMainController.dgScheduled
            Dim Rowcount As Long = .Rows.Count
            Dim rowidxLoop As Long = 0
            Dim OkExecuted As Boolean = False

            Dim Jadwal As New OleDbCommand
            Dim JadwalkanSMS As New OleDbConnection

            ' The picker's date and time go to separate columns; a pick of 14:30 stores that day
            ' at midnight plus the string "14:30:00".
            Dim schedule As Date = Me.cboReschedule.Value.Date
            Dim TgltoStrjadwal As String = Me.cboReschedule.Value.TimeOfDay.ToString
            Dim SQL As String = ""

            JadwalkanSMS.ConnectionString = cConStr
            JadwalkanSMS.Open()
            Jadwal.Connection = JadwalkanSMS

            ' Each selected row gets one UPDATE on the shared open connection.
            For rowIdxLoop = 0 To Rowcount - 1
                If .Rows(rowIdxLoop).Selected Then
                    SQL = "UPDATE tbOutboxSCD SET fdtOutboxSCDDate=?" _
                    & ", fstOutboxSCDtime=?" _
                    & " WHERE finOutboxSCDid=?"
                    Jadwal.CommandText = SQL
                    ' OLE DB binds "?" placeholders by position, so parameters are re-added in
                    ' date, time, id order on each pass.
                    Jadwal.Parameters.Clear()
                    Jadwal.Parameters.Add("@date", OleDbType.Date).Value = schedule
                    Jadwal.Parameters.AddWithValue("@time", TgltoStrjadwal)
                    Jadwal.Parameters.AddWithValue("@id", .Rows(rowIdxLoop).Cells(0).Value)
                    Jadwal.ExecuteNonQuery()
                    OkExecuted = True
                End If
            Next

            If OkExecuted Then
                ' Refill only when at least one row was updated.
                fmMainController.QOutboxSCDTableAdapter.Fill(fmMainController.DsSMSbox.qOutboxSCD)
                .Columns(0).Visible = False
            End If

            JadwalkanSMS.Close()
            Jadwal.Dispose()
            JadwalkanSMS.Close()
            Jadwal = Nothing
            JadwalkanSMS = Nothing
        End With

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Cancel leaves the database unchanged.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

End Class
