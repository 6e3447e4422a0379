''' <summary>
''' Form for adding, editing and converting booking rows in frmCus.dsYY's "booking" table, which it
''' writes to the database through frmCus.daYY. A flag value picks the mode: 0 adds a new booking, 1
''' edits the row selected in frmCus's grid, and 2 edits the row selected in frmBFSeek's grid. On
''' load, iniYY clears the inputs, then seekYY finds the row, sets i to its index and fills the
''' controls through bdYY. The save and convert buttons both act on row i, so i must be set by load
''' before they run.
''' </summary>
Public Class frmBooking
    ''' <summary>
    ''' Index of the booking row this form works on; for a new booking it is the row count at load.
    ''' </summary>
    Dim i As Short = 0
    Private Sub ButtonXsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonXsave.Click
        If txtid.Text <> "" And Trim(frmCus.txtCusID.Text) <> "" And flag = 1 Then
            Try
                ' Writes the controls back into row i, with the date as "yyyy-MM-dd" text and the
                ' time as "HH:mm" text.
                With frmCus.dsYY.Tables("booking").Rows(i)
                    .BeginEdit()
                    .Item("id") = txtid.Text
                    .Item("mdate") = Format(DateTimePicker1.Value, "yyyy-MM-dd")
                    .Item("mtime") = Format(DateTimePicker2.Value, "HH:mm")
                    .Item("title") = txtTitle.Text
                    .Item("cmethod") = txtCmethod.Text
                    .Item("content") = txtContent.Text
                    .EndEdit()
                End With

                frmCus.daYY.Update(frmCus.dsYY, "booking")
                ' Called only after the adapter update returns, so a failed update skips it.
                SaveVisitTime(txtid.Text, DateTimePicker1.Value, DateTimePicker2.Value)
            Catch ex As Exception
                ' A failed save leaves the grid as the database has it, and the form open.
                frmCus.dsYY.Tables("booking").RejectChanges()
                MsgBox(ex.ToString)
                Exit Sub
            End Try
        ElseIf Trim(frmCus.txtCusID.Text) <> "" And flag = 0 Then
            Dim maxid As Object
            Dim seqNumber As Long
            Dim ysday, ysmonth As String
            Try


                Dim MyCmd As New System.Data.OleDb.OleDbCommand '定义command控件
                MyCmd.Connection = connDB '连接数据连接
                ' Takes the largest counter after the date part over all visit ids, compared as a
                ' number, so it keeps counting past 9999.
                MyCmd.CommandText = "select  max(val(mid(id,8))) from visit" '创建sql 命令 取出最大的编号
                maxid = MyCmd.ExecuteScalar

                ' With no visit rows, max returns null and numbering starts at 1001; otherwise it
                ' is one above the largest, so 1023 becomes 1024.
                If maxid Is DBNull.Value Then
                    seqNumber = 1001
                Else
                    seqNumber = CInt(maxid.ToString()) + 1
                End If

                Dim today As Date = Date.Now

                ' Pads the month to two digits, so 3 becomes "03".
                If Len(today.Month.ToString()) = 1 Then
                    ysmonth = "0" & today.Month
                Else
                    ysmonth = today.Month
                End If

                ' The day is padded the same way, and the id puts the day before the month: day 5
                ' of month 3 with sequence 1024 gives L, the last two year digits, then 05031024.
                If Len(today.Day.ToString()) = 1 Then
                    ysday = "0" & today.Day
                Else
                    ysday = today.Day
                End If

                '流水号变更的 1.5 版本
                '流水号：
                'L(1位,LOSE缩写)+年(2位)+日月(各2位)+流水号（4位）
                Dim id As String = "L" & today.Year.ToString().Substring(2, 2) & ysday & ysmonth & seqNumber

                Dim row As DataRow
                row = frmCus.dsYY.Tables("booking").NewRow

                row.Item("id") = id
                row.Item("mdate") = Format(DateTimePicker1.Value, "yyyy-MM-dd")
                row.Item("mtime") = Format(DateTimePicker2.Value, "HH:mm")
                row.Item("title") = txtTitle.Text
                row.Item("cmethod") = txtCmethod.Text
                row.Item("content") = txtContent.Text
                ' A ctype of 0 marks the row as a booking; the convert button sets it to 1.
                row.Item("ctype") = 0
                row.Item("cusid") = frmCus.txtCusID.Text

                ' The row is added and then inserted by Update; on failure RejectChanges drops the
                ' added row again.
                frmCus.dsYY.Tables("booking").Rows.Add(row)

                frmCus.daYY.Update(frmCus.dsYY, "booking")
                SaveVisitTime(id, DateTimePicker1.Value, DateTimePicker2.Value)

            Catch ex As Exception
                frmCus.dsYY.Tables("booking").RejectChanges()
                MsgBox(ex.ToString)
                Exit Sub
            End Try

        End If
        ' The form closes after every path but a save that failed.
        Me.Close()

    End Sub


    Private Sub ButtonXexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonXexit.Click
        Me.Close()

    End Sub

    Private Sub frmBooking_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' After a new booking, the customer grid stops offering its blank new row.
        If flag = 0 Then
            frmCus.DataGridViewYY.AllowUserToAddRows = False
        End If

    End Sub

    Private Sub frmBooking_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        iniYY()

        ' Any error while looking up the row is swallowed, leaving the blank inputs that iniYY
        ' set.
        Try
            If flag = 0 Then
                i = frmCus.dsYY.Tables("booking").Rows.Count

            ElseIf flag = 1 Then
                ' The first cell of the grid's current row is taken as the booking id.
                seekYY(CStr(frmCus.DataGridViewYY.Rows(frmCus.DataGridViewYY.CurrentCell.RowIndex).Cells(0).Value))

            ElseIf flag = 2 Then
                seekYY(CStr(frmBFSeek.DataGridView1.Rows(frmBFSeek.DataGridView1.CurrentCell.RowIndex).Cells(0).Value))

            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Reads by column position from the dataset's first table, in the order save writes them: id,
    ''' mdate, mtime, title, cmethod, content. Both pickers get the stored date joined with the
    ''' stored time.
    ''' </summary>
    Private Sub bdYY(ByVal rowIndex As Short)
        Try
            txtid.Text = frmCus.dsYY.Tables(0).Rows(rowIndex).Item(0).ToString

            Dim bookDate As Date = frmCus.dsYY.Tables(0).Rows(rowIndex).Item(1)
            Dim bookTime As Date = frmCus.dsYY.Tables(0).Rows(rowIndex).Item(2)
            DateTimePicker1.Value = New Date(bookDate.Year, bookDate.Month, bookDate.Day, bookTime.Hour, bookTime.Minute, 0)
            DateTimePicker2.Value = New Date(bookDate.Year, bookDate.Month, bookDate.Day, bookTime.Hour, bookTime.Minute, 0)

            txtTitle.Text = frmCus.dsYY.Tables(0).Rows(rowIndex).Item(3).ToString
            txtCmethod.Text = frmCus.dsYY.Tables(0).Rows(rowIndex).Item(4).ToString
            txtContent.Text = frmCus.dsYY.Tables(0).Rows(rowIndex).Item(5).ToString
        Catch ex As Exception

        End Try
    End Sub
    Private Sub iniYY()
        ' Seconds are zeroed so the pickers match the minute precision that save stores.
        DateTimePicker1.Value = New Date(Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, 0)
        DateTimePicker2.Value = New Date(Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, 0)
        txtid.Text = ""
        txtTitle.Text = ""
        txtCmethod.Text = ""
        txtContent.Text = ""
    End Sub

    Private Sub seekYY(ByVal id As String)
        Try
            ' The id is placed between single quotes in the filter, and the first match's index
            ' becomes i.
            Dim foundRows As DataRow() = frmCus.dsYY.Tables("booking").Select("id='" + id + "'")
            If foundRows.Length > 0 Then
                i = frmCus.dsYY.Tables(0).Rows.IndexOf(foundRows(0))
                bdYY(i)
            Else
                ' With no match, i is 0 and txtid stays empty, so neither the edit save nor the
                ' convert runs.
                i = 0
                iniYY()
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        If txtid.Text <> "" And Trim(frmCus.txtCusID.Text) <> "" Then
            ' Asks the user to confirm turning the booking into a meeting record; only Yes goes
            ' on.
            If MsgBox("你确定已经完成预约过程并将其转化为正式会面记录吗！", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.Yes Then
                Try
                    With frmCus.dsYY.Tables("booking").Rows(i)
                        .BeginEdit()
                        .Item("id") = txtid.Text '预约id 不变
                        ' ctype 1 turns the booking into a meeting record under the same id.
                        .Item("ctype") = 1 '从预约表形式转变为会面记录表
                        .EndEdit()
                    End With

                    frmCus.daYY.Update(frmCus.dsYY, "booking")
                    If flag = 1 Then
                        ' i is the row's index in the booking table: the saved row leaves it, so no
                        ' delete is left pending for the next update.
                        frmCus.dsYY.Tables("booking").Rows.RemoveAt(i)

                    Else
                        ' In other modes the row is taken out of the search grid instead, and the
                        ' booking table keeps it.
                        frmBFSeek.DataGridView1.Rows.RemoveAt(frmBFSeek.DataGridView1.CurrentCell.RowIndex)

                    End If

                    Me.Close()
                Catch ex As Exception
                    frmCus.dsYY.Tables("booking").RejectChanges()
                    MsgBox(ex.ToString)
                End Try
            End If


        ElseIf txtid.Text = "" Then
            ' Shown only when no id is loaded; with an id but a blank customer id, nothing
            ' happens.
            MsgBox("不能将空记录或正在编辑的记录转化为正式会面记录！请保存后再试！", MsgBoxStyle.Information, "提示")
        End If
    End Sub
End Class
