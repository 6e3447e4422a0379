''' <summary>
''' Edits the visit records held in frmCus's dataset. It loads one row into the form's fields, moves
''' between rows with four buttons, and writes the fields back either to the current row or to a new
''' row with a generated id. The shared index i names the row being shown, and loading, searching or
''' navigating must set it before a save writes to that row. The external flag picks the mode: 0
''' adds a row, and 1 and 2 edit row i. Saves go through frmCus.daBF.Update, and the form closes
''' afterward unless the save threw.
''' </summary>
Public Class frmVisit
    ''' <summary>
    ''' Position of the shown row in the visit table. In add mode it starts at the row count, one
    ''' past the last index, until a navigation button moves it.
    ''' </summary>
    Dim i As Short = 0
    Private Sub frmVisit_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Only add mode turns off the grid's blank new row when the form closes.
        If flag = 0 Then
            frmCus.DataGridViewBF.AllowUserToAddRows = False
        End If
    End Sub

    Private Sub frmVisit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Fields are reset first, so add mode starts with empty text and the current minute.
        Call iniBF()

        Try
            If flag = 0 Then ' 新增
                ' One past the last index. The add-mode save appends a new row and does not use i.
                i = frmCus.dsBF.Tables("visit").Rows.Count
            ElseIf flag = 1 Then ' 修改
                ' The first cell of the grid's current row is taken as the id to look up. If no
                ' cell is current, the exception is swallowed and the form stays reset.
                Call seekBF(frmCus.DataGridViewBF.Rows(frmCus.DataGridViewBF.CurrentCell.RowIndex).Cells(0).Value)
            End If

        Catch exp As Exception

        End Try
    End Sub

    '跳转到第一条数据
    Private Sub ButtonItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem1.Click
        Try
            i = 0
            Call bdBF(i)
            ' At row 0 nothing comes before, so first and previous are turned off.
            ButtonItem1.Enabled = False
            ButtonItem2.Enabled = False
            ButtonItem3.Enabled = True
            ButtonItem4.Enabled = True
        Catch
        End Try
    End Sub

    Private Sub ButtonItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem2.Click

        ' Does nothing at the first row, so i never goes below 0.
        If i > 0 Then
            i = i - 1
            Call bdBF(i)

            If i = 0 Then
                ButtonItem1.Enabled = False
                ButtonItem2.Enabled = False
                ButtonItem3.Enabled = True
                ButtonItem4.Enabled = True
            Else
                ButtonItem1.Enabled = True
                ButtonItem2.Enabled = True
                ButtonItem3.Enabled = True
                ButtonItem4.Enabled = True
            End If
        End If
    End Sub

    Private Sub ButtonItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem3.Click
        Try
            ' The upper bound is the last index, Rows.Count - 1. With 3 rows and i = 1, one click
            ' gives i = 2 and turns off next and last.
            If i < frmCus.dsBF.Tables("visit").Rows.Count - 1 Then
                i = i + 1
                Call bdBF(i)

                If i = frmCus.dsBF.Tables("visit").Rows.Count - 1 Then
                    ButtonItem1.Enabled = True
                    ButtonItem2.Enabled = True
                    ButtonItem3.Enabled = False
                    ButtonItem4.Enabled = False
                ElseIf i = 0 Then
                    ButtonItem1.Enabled = False
                    ButtonItem2.Enabled = False
                    ButtonItem3.Enabled = True
                    ButtonItem4.Enabled = True
                Else
                    ButtonItem1.Enabled = True
                    ButtonItem2.Enabled = True
                    ButtonItem3.Enabled = True
                    ButtonItem4.Enabled = True
                End If

            End If
        Catch
        End Try
    End Sub

    Private Sub ButtonItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem4.Click
        Try
            ' On an empty table this gives -1. bdBF then fails quietly and the fields keep their
            ' values.
            i = frmCus.dsBF.Tables("visit").Rows.Count - 1
            Call bdBF(i)
            ButtonItem1.Enabled = True
            ButtonItem2.Enabled = True
            ButtonItem3.Enabled = False
            ButtonItem4.Enabled = False
        Catch
        End Try
    End Sub

    Private Sub ButtonXsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonXsave.Click
        ' And binds tighter than Or, so this reads (id set, customer id set, flag 1) or (id set,
        ' flag 2). Mode 2 needs no customer id.
        If txtid.Text <> "" And Trim(frmCus.txtCusID.Text) <> "" And flag = 1 Or txtid.Text <> "" And flag = 2 Then
            Try
                ' Writes onto whatever row i points to, so seekBF or a navigation button must have
                ' set i.
                With frmCus.dsBF.Tables("visit").Rows(i)
                    .BeginEdit()
                    .Item("id") = txtid.Text
                    ' The date and time are stored separately, as yyyy-MM-dd and a 24-hour HH:mm,
                    ' which bdBF joins back together.
                    .Item("mdate") = Format(DateTimePicker1.Value, "yyyy-MM-dd")
                    .Item("mtime") = Format(DateTimePicker2.Value, "HH:mm")
                    .Item("title") = txtTitle.Text
                    .Item("cmethod") = txtCmethod.Text
                    .Item("hr") = txtHR.Text
                    .Item("content") = txtContent.Text
                    .EndEdit()
                End With
                '保存
                frmCus.daBF.Update(frmCus.dsBF, "visit")
                SaveVisitTime(txtid.Text, DateTimePicker1.Value, DateTimePicker2.Value)
            Catch exp As Exception
                ' A failed save leaves the grid as the database has it, and the form open.
                frmCus.dsBF.Tables("visit").RejectChanges()
                MsgBox(exp.Message)
                Exit Sub
            End Try
        ElseIf Trim(frmCus.txtCusID.Text) <> "" And flag = 0 Then
            Try
                Dim cmd As New OleDb.OleDbCommand
                cmd.Connection = connDB
                ' Takes the highest counter after the date part over every row of visit, not just
                ' this customer's, so the counter runs across all customers.
                cmd.CommandText = "select max(val(mid(id,8))) from visit"
                ' mid(id,8) skips the seven leading characters ("L" plus two digits each of year,
                ' day and month), leaving the counter. If the highest counter is 1005, the new one
                ' is 1006. An empty table gives DBNull, so the counter starts at 1001.
                Dim maxid As Object = cmd.ExecuteScalar
                Dim newid As Long
                If maxid Is DBNull.Value Then
                    newid = 1001
                Else
                    newid = CInt(maxid.ToString) + 1
                End If

                '生成新编号
                Dim newday, newmonth, idstr As String
                ' Day and month are padded to two digits, so 3 becomes "03" and 11 stays "11".
                ' This keeps the prefix at seven characters for mid(id,8).
                With Now
                    If Len(.Month.ToString) = 1 Then
                        newmonth = "0" & .Month
                    Else : newmonth = .Month
                    End If
                    If Len(.Day.ToString) = 1 Then
                        newday = "0" & .Day
                    Else : newday = .Day
                    End If

                    ' The order is year, then day, then month, then counter.
                    idstr = "L" & CStr(.Year).Substring(2, 2) & newday & newmonth & newid
                End With
                Dim row As DataRow = frmCus.dsBF.Tables("visit").NewRow
                row.Item("id") = idstr
                row.Item("mdate") = Format(Me.DateTimePicker1.Value, "yyyy-MM-dd")
                row.Item("mtime") = Format(Me.DateTimePicker2.Value, "HH:mm")
                row.Item("title") = txtTitle.Text
                row.Item("cmethod") = txtCmethod.Text
                row.Item("hr") = txtHR.Text
                row.Item("content") = txtContent.Text
                ' Only a new row gets cusid. An edit leaves it as loaded.
                row.Item("cusid") = frmCus.txtCusID.Text
                frmCus.dsBF.Tables("visit").Rows.Add(row)
                '保存
                frmCus.daBF.Update(frmCus.dsBF, "visit")
                SaveVisitTime(idstr, DateTimePicker1.Value, DateTimePicker2.Value)
            Catch exp As Exception
                ' RejectChanges drops the unsaved new row, along with any other pending change in
                ' the table.
                frmCus.dsBF.Tables("visit").RejectChanges()
                MsgBox(exp.Message)
                Exit Sub
            End Try
        End If
        ' The form closes after every path but a save that threw.
        Me.Close()
    End Sub

    Private Sub ButtonXexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonXexit.Click
        Me.Close()
    End Sub

    Private Sub bdBF(ByVal rowIndex As Short)
        ' Any error while filling is swallowed, which can leave the fields partly updated.
        Try
            txtid.Text = frmCus.dsBF.Tables(0).Rows(rowIndex)(0).ToString
            ' Columns are read by position: 0 id, 1 date, 2 time, 3 title, 4 method, 5 hr, 6
            ' content.
            Dim mdate As Date = frmCus.dsBF.Tables(0).Rows(rowIndex)(1)
            Dim mtime As Date = frmCus.dsBF.Tables(0).Rows(rowIndex)(2)
            ' Both pickers get the same value, joined from the date in column 1 and the hour and
            ' minute in column 2, with seconds at zero.
            DateTimePicker1.Value = New DateTime(mdate.Year, mdate.Month, mdate.Day, mtime.Hour, mtime.Minute, 0)
            DateTimePicker2.Value = New DateTime(mdate.Year, mdate.Month, mdate.Day, mtime.Hour, mtime.Minute, 0)
            txtTitle.Text = frmCus.dsBF.Tables(0).Rows(rowIndex)(3).ToString
            txtCmethod.Text = frmCus.dsBF.Tables(0).Rows(rowIndex)(4).ToString
            txtHR.Text = frmCus.dsBF.Tables(0).Rows(rowIndex)(5).ToString
            txtContent.Text = frmCus.dsBF.Tables(0).Rows(rowIndex)(6).ToString
        Catch exp As Exception

        End Try
    End Sub

    Private Sub iniBF()
        ' Seconds are dropped to match the minute precision that the save keeps.
        DateTimePicker1.Value = New DateTime(Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, 0)
        DateTimePicker2.Value = New DateTime(Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, 0)
        txtid.Text = ""
        txtTitle.Text = ""
        txtCmethod.Text = ""
        txtHR.Text = ""
        txtContent.Text = ""

        ' All four buttons start enabled, whatever the row count.
        ButtonItem1.Enabled = True
        ButtonItem2.Enabled = True
        ButtonItem3.Enabled = True
        ButtonItem4.Enabled = True
    End Sub

    Private Sub seekBF(ByVal id As String)
        Try
            ' Single quotes in the id are doubled so the filter keeps it as one quoted literal.
            Dim foundRows As DataRow() = frmCus.dsBF.Tables("visit").Select("id='" & Replace(id, "'", "''") & "'")
            If foundRows.Length > 0 Then
                ' The index comes from Tables(0), the same table bdBF reads by position.
                i = frmCus.dsBF.Tables(0).Rows.IndexOf(foundRows(0))
                Call bdBF(i)
            Else
                ' An id not found falls back to row 0 with cleared fields.
                i = 0
                Call iniBF()
            End If
        Catch exp As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
End Class
