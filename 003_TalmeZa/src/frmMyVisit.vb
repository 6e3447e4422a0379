' Shows one visit record, chosen from whichever of frmMain's visit grids the global flag names,
' and marks that visit with state 1 when the form closes. strID carries the visit id from Load to
' FormClosed. Both use the shared connDB connection.
Imports System.Data.OleDb

Public Class frmMyVisit

    Dim i As Short = 0
    ''' <summary>
    ''' Set in Load and read in FormClosed.
    ''' </summary>
    Dim strID As String = ""

    Private Sub frmMyVisit_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' This runs however the form is closed, including when Load failed to show the record,
            ' and any error is ignored.
            Dim str As String = "update visit set state=1 where id= ?"
            Dim cmd As New OleDbCommand(str, connDB)
            cmd.Parameters.AddWithValue("?", Me.strID)
            cmd.ExecuteNonQuery()

        Catch ex As Exception

        End Try
    End Sub
    Private Sub frmMyVisit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' A flag of 1 reads the current row of the today grid and 0 reads the near grid; any other
        ' value leaves strID unchanged.
        Select Case flag
            Case 1
                Me.strID = frmMain.DataGridViewToday().Rows(frmMain.DataGridViewToday.CurrentCell.RowIndex).Cells(0).Value
            Case 0
                Me.strID = frmMain.DataGridViewNear().Rows(frmMain.DataGridViewNear.CurrentCell.RowIndex).Cells(0).Value
        End Select
        Dim strsql As String
        strsql = "select * from visit  where id=?"

        Dim dr As OleDbDataReader = Nothing
        Try

            Dim cmd As New OleDbCommand(strsql, connDB)
            cmd.Parameters.AddWithValue("?", Me.strID)
            dr = cmd.ExecuteReader
            Dim visitDate, visitTime As Date
            If dr.Read Then
                visitDate = dr("cdate")
                visitTime = dr("ctime")
                ' Takes the day from cdate and the hour and minute from ctime, with seconds
                ' dropped. For example, a ctime of 14:30:45 gives 14:30:00 on cdate's day.
                Me.DateTimePicker1.Value = New Date(visitDate.Year, visitDate.Month, visitDate.Day, visitTime.Hour, visitTime.Minute, 0)
                Me.DateTimePicker2.Value = New Date(visitDate.Year, visitDate.Month, visitDate.Day, visitTime.Hour, visitTime.Minute, 0)
                Me.txtTitle.Text = dr("title")
                Me.txtCmethod.Text = dr("cmethod")
                ' Only hr is checked for DBNull; a null title, cmethod or content makes the
                ' assignment throw and ends in the error message.
                If dr("hr").Equals(DBNull.Value) Then
                    Me.txtHR.Text = ""
                Else
                    Me.txtHR.Text = dr("hr")
                End If
                Me.txtContent.Text = dr("content")
            End If
            dr.Close()
            dr.Dispose()
        Catch ex As Exception
            ' Closes the reader on failure so the shared connection can still run the FormClosed
            ' update.
            If dr IsNot Nothing Then dr.Close()
            MsgBox("显示VISIT出错")
        End Try

    End Sub

    Private Sub ButtonXexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonXexit.Click
        Me.Close()
    End Sub
End Class
