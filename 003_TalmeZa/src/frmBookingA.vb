''' <summary>
''' Edits one booking held in frmYYSeek's dataset and writes the changes to the visit table through
''' connDB. On load, the fields are reset and then filled from the booking whose id is in the first
''' cell of frmYYSeek's current grid row. Its position in the booking table is kept in i. Save and
''' convert both edit the row at that position, then run a positional OleDb update keyed on the id
''' text. Convert then drops that row from the cached table.
''' </summary>
Public Class frmBookingA
    ''' <summary>
    ''' Position in the booking table, set by seekYY and read by save and convert; stays 0 when the
    ''' id is not found.
    ''' </summary>
    Dim i As Short = 0

    Private Sub ButtonXsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonXsave.Click
        '不为空时保存
        If txtid.Text <> "" Then
            Try
                ' The cached row is edited first, so a failing database update leaves that row
                ' changed and the form open.
                Dim drYY As DataRow = frmYYSeek.dsYY.Tables("booking").Rows(i)
                drYY.BeginEdit()
                drYY("id") = txtid.Text
                drYY("mdate") = Format(DateTimePicker1.Value, "yyyy-MM-dd")
                drYY("mtime") = Format(DateTimePicker2.Value, "HH:mm")
                drYY("title") = txtTitle.Text
                drYY("cmethod") = txtCmethod.Text
                drYY("content") = txtContent.Text
                drYY.EndEdit()


                ' OleDb matches ? placeholders by position, not name, so the parameters below must
                ' be added in exactly this order.
                Dim updateSql As String = "update visit set cdate=?,ctime=?,title=?,cmethod=?, content=? where id= ?"

                Dim cmd As New OleDb.OleDbCommand(updateSql, connDB)
                cmd.Parameters.AddWithValue("cdate", Format(DateTimePicker1.Value, "yyyy-MM-dd"))
                ' Time is stored as 24-hour text: 9:05 PM becomes "21:05".
                cmd.Parameters.AddWithValue("ctime", Format(DateTimePicker2.Value, "HH:mm"))
                cmd.Parameters.AddWithValue("title", txtTitle.Text)
                cmd.Parameters.AddWithValue("cmethod", txtCmethod.Text)
                cmd.Parameters.AddWithValue("content", txtContent.Text)
                cmd.Parameters.AddWithValue("id", txtid.Text)
                cmd.ExecuteNonQuery()

            Catch ex As Exception
                MsgBox(ex.ToString)
                ' The form stays open with the edit, to be saved again or left.
                Exit Sub
            End Try
        End If
        ' Reached both after a successful save and when the id is empty, in which case nothing is
        ' written.
        Me.Close()

    End Sub

    Private Sub ButtonXexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonXexit.Click
        '退出
        Me.Close()
    End Sub

    Private Sub frmBookingA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fields are cleared first, so any failure in the lookup below is swallowed and leaves a
        ' blank form showing the current time.
        Call iniYY()
        Dim bookingID As String
        Try
            bookingID = frmYYSeek.DataGridView1.Rows(frmYYSeek.DataGridView1.CurrentCell.RowIndex).Cells(0).Value
            Call seekYY(bookingID)
        Catch ex As Exception

        End Try


    End Sub
    ''' <summary>
    ''' Reads columns by position: 0 id, 1 date, 2 time, 3 title, 4 the customer shown in the
    ''' caption, 5 method, 6 content. Any error is ignored.
    ''' </summary>
    Private Sub bdYY(ByVal rowIndex As Short)
        '绑定预约实体数据
        Try
            txtid.Text = frmYYSeek.dsYY.Tables(0).Rows(rowIndex).Item(0).ToString

            Dim bookDate As Date = IIf(IsDBNull(frmYYSeek.dsYY.Tables(0).Rows(rowIndex).Item(1)), Now, frmYYSeek.dsYY.Tables(0).Rows(rowIndex).Item(1))
            Dim bookTime As Date = IIf(IsDBNull(frmYYSeek.dsYY.Tables(0).Rows(rowIndex).Item(2)), Now, frmYYSeek.dsYY.Tables(0).Rows(rowIndex).Item(2))
            ' Both pickers get one combined value: the date from column 1 and the hour and minute
            ' from column 2, with seconds zeroed; an empty date or time takes the current one.
            DateTimePicker1.Value = New Date(bookDate.Year, bookDate.Month, bookDate.Day, bookTime.Hour, bookTime.Minute, 0)
            DateTimePicker2.Value = New Date(bookDate.Year, bookDate.Month, bookDate.Day, bookTime.Hour, bookTime.Minute, 0)
            txtTitle.Text = frmYYSeek.dsYY.Tables(0).Rows(rowIndex).Item(3).ToString
            Me.Text = "客户：" & frmYYSeek.dsYY.Tables(0).Rows(rowIndex).Item(4).ToString & "预约"
            txtCmethod.Text = frmYYSeek.dsYY.Tables(0).Rows(rowIndex).Item(5).ToString
            txtContent.Text = frmYYSeek.dsYY.Tables(0).Rows(rowIndex).Item(6).ToString
        Catch
        End Try
    End Sub
    Private Sub iniYY()
        DateTimePicker1.Value = New Date(Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, 0)
        DateTimePicker2.Value = New Date(Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, 0)
        txtid.Text = ""
        txtTitle.Text = ""
        txtCmethod.Text = ""
        txtContent.Text = ""
    End Sub
    Private Sub seekYY(ByVal id As String)
        Try
            ' Quotes in the id are doubled for the filter expression, so a'b is searched as
            ' 'a''b'.
            Dim foundRows As DataRow() = frmYYSeek.dsYY.Tables("booking").Select("id='" & Replace(id, "'", "''") & "'")
            If foundRows.Length > 0 Then
                ' The first match's index in Rows is what later edits address.
                i = frmYYSeek.dsYY.Tables(0).Rows.IndexOf(foundRows(0))
                Call bdYY(i)
            Else
                '有记录绑定，没有记录新增
                i = 0
                Call iniYY()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        If txtid.Text = "" Then
            MsgBox("不能将空记录或正在编辑的记录转化为正式会面记录！请保存后再试！", MsgBoxStyle.Information, "提示")
            Exit Sub
        End If
        ' Only a Yes answer continues; any other answer leaves everything unchanged.
        If MsgBox("你确定已经完成预约过程并将其转化为正式会面记录吗！", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.Yes Then
            Try

                Dim drYY As DataRow = frmYYSeek.dsYY.Tables("booking").Rows(i)
                drYY.BeginEdit()
                drYY("id") = txtid.Text
                ' The cached row and the visit table row with the same id both get ctype 1.
                drYY("ctype") = 1
                drYY.EndEdit()
                Dim updateSql As String = "update visit set ctype=1  where id= ?"
                Dim cmd As New OleDb.OleDbCommand(updateSql, connDB)
                cmd.Parameters.AddWithValue("id", txtid.Text)
                cmd.ExecuteNonQuery()
                '从预约表中删除刚处理的记录，datagrid随之更新
                frmYYSeek.dsYY.Tables("booking").Rows.RemoveAt(i)
                Me.Close()

            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
    End Sub
End Class
