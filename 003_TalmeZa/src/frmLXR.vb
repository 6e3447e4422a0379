' Shows one contact row of the linkman table in frmCus.dsLxr in text boxes, lets the user step
' through the rows, and saves the boxes back either as an edit or as a new row. Field i is the row
' position that navigation, seekLXR and the save all share. Each move reloads the boxes through
' bdLXR and sets the four buttons so first and previous are off at row 0 and next and last are off
' at the last row. The global flag picks the mode: at 0, Load puts i past the end and the save
' inserts a row with a generated id; at 1, Load seeks the row selected in frmCus.DataGridViewLXR
' and the save overwrites row i.
Imports System.Data.OleDb
Public Class frmLXR

    ''' <summary>
    ''' Row position in the linkman table; as a Short it can hold row indexes up to 32767.
    ''' </summary>
    Dim i As Short = 0
    Private Sub frmLXR_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        frmCus.DataGridViewLXR.AllowUserToAddRows = False
    End Sub

    Private Sub frmLXR_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        iniLXR()
        Try
            ' With 3 rows, flag 0 leaves i at 3, one past the last row; previous then shows row 2,
            ' while next does nothing because 3 is not below 2.
            If flag = 0 Then
                i = frmCus.dsLxr.Tables("linkman").Rows.Count
            Else
                ' Uses the first cell of the grid's current row as the id to look up; any failure,
                ' such as no current cell, is swallowed and the boxes stay as iniLXR left them.
                seekLXR(frmCus.DataGridViewLXR.Rows(frmCus.DataGridViewLXR.CurrentCell.RowIndex).Cells(0).Value)
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub bdLXR(ByVal rowIndex As Short)
        ' Copies columns by position, 0 to 7, from Tables(0); an index outside the table throws
        ' and is swallowed, so boxes after the failing line keep their earlier text.
        Try
            txtID.Text = frmCus.dsLxr.Tables(0).Rows(rowIndex).Item(0).ToString
            txtName.Text = frmCus.dsLxr.Tables(0).Rows(rowIndex).Item(1).ToString
            comZJ.Text = frmCus.dsLxr.Tables(0).Rows(rowIndex).Item(2).ToString
            txtZJID.Text = frmCus.dsLxr.Tables(0).Rows(rowIndex).Item(3).ToString
            txtTel.Text = frmCus.dsLxr.Tables(0).Rows(rowIndex).Item(4).ToString
            txtMobile.Text = frmCus.dsLxr.Tables(0).Rows(rowIndex).Item(5).ToString
            txtEmail.Text = frmCus.dsLxr.Tables(0).Rows(rowIndex).Item(6).ToString
            txtRemark.Text = frmCus.dsLxr.Tables(0).Rows(rowIndex).Item(7).ToString

        Catch ex As Exception
        End Try

    End Sub

    '初始化联系人信息
    Private Sub iniLXR()
        ' Blanks every box, puts a default certificate type in comZJ, and enables all four
        ' navigation buttons.
        txtID.Text = ""
        txtName.Text = ""
        comZJ.Text = "身份证"
        txtZJID.Text = ""
        txtTel.Text = ""
        txtMobile.Text = ""
        txtEmail.Text = ""
        txtRemark.Text = ""
        ButtonItem1.Enabled = True
        ButtonItem2.Enabled = True
        ButtonItem3.Enabled = True
        ButtonItem4.Enabled = True
    End Sub

    Private Sub seekLXR(ByVal id As String)
        Try
            Dim findRows() As DataRow
            ' The id goes into the filter between single quotes, so an id containing a quote makes
            ' Select throw and lands in the Catch.
            findRows = frmCus.dsLxr.Tables("linkman").Select("id='" & id & "'")
            If findRows.Length > 0 Then
                i = frmCus.dsLxr.Tables(0).Rows.IndexOf(findRows(0))
                bdLXR(i)
                ' The last-row test comes first, so with a single row (i = 0 = Count - 1) first
                ' and previous stay on and next and last go off.
                If i = frmCus.dsLxr.Tables("linkman").Rows.Count - 1 Then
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
        Catch ex As Exception
            ' Shows the error text; no row is loaded and the buttons keep their iniLXR state.
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub ButtonItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem1.Click
        Try
            ' Jumps to row 0; on an empty table bdLXR fails silently, but the buttons still
            ' switch.
            i = 0
            bdLXR(i)
            ButtonItem1.Enabled = False
            ButtonItem2.Enabled = False
            ButtonItem3.Enabled = True
            ButtonItem4.Enabled = True
        Catch ex As Exception
        End Try

    End Sub

    Private Sub ButtonItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem2.Click
        ' Does nothing at row 0; there is no Try here because bdLXR already swallows its own
        ' errors.
        If i > 0 Then
            i = i - 1
            bdLXR(i)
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
            ' Moves only while a later row exists, so i never passes Count - 1 from here.
            If i < frmCus.dsLxr.Tables("linkman").Rows.Count - 1 Then
                i = i + 1
                bdLXR(i)
                If i = frmCus.dsLxr.Tables("linkman").Rows.Count - 1 Then
                    ButtonItem1.Enabled = True
                    ButtonItem2.Enabled = True
                    ButtonItem3.Enabled = False
                    ButtonItem4.Enabled = False
                Else
                    ButtonItem1.Enabled = True
                    ButtonItem2.Enabled = True
                    ButtonItem3.Enabled = True
                    ButtonItem4.Enabled = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ButtonItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem4.Click
        Try
            ' On an empty table i becomes -1 and bdLXR fails silently.
            i = frmCus.dsLxr.Tables("linkman").Rows.Count - 1
            bdLXR(i)
            ButtonItem1.Enabled = True
            ButtonItem2.Enabled = True
            ButtonItem3.Enabled = False
            ButtonItem4.Enabled = False
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ButtonXexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonXexit.Click
        frmCus.DataGridViewLXR.AllowUserToAddRows = False
        Me.Close()
    End Sub

    Private Sub ButtonXsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonXsave.Click
        ' Overwrites row i, the row last shown, rather than looking up the row by txtID; it needs
        ' a shown id, a customer id in frmCus and flag 1.
        If txtID.Text <> "" And Trim(frmCus.txtCusID.Text) <> "" And flag = 1 Then
            Try
                With frmCus.dsLxr.Tables("linkman").Rows(i)
                    .BeginEdit()
                    .Item("linkname") = txtName.Text
                    .Item("certificate") = comZJ.Text
                    .Item("codeid") = txtZJID.Text
                    .Item("phone") = txtTel.Text
                    .Item("mobile") = txtMobile.Text
                    .Item("email") = txtEmail.Text
                    .Item("remark") = txtRemark.Text
                    .EndEdit()
                End With
                ' Update writes the edited row to the database through daLxr's commands.
                frmCus.daLxr.Update(frmCus.dsLxr, "linkman")
            Catch ex As Exception
                ' A failed save leaves the grid as the database has it, and the form open.
                frmCus.dsLxr.Tables("linkman").RejectChanges()
                MsgBox(ex.ToString)
                Exit Sub
            End Try
        ElseIf Trim(frmCus.txtCusID.Text) <> "" And flag = 0 Then
            Try
                Dim maxSeq As Object
                Dim dqID As Long
                Dim cmdID As New OleDbCommand
                cmdID.Connection = connDB
                ' The counter is the number after the date part of every existing id, so it runs
                ' across all customers and days and does not restart each day.
                cmdID.CommandText = "select max(val(mid(id,8))) from linkman"
                ' mid(id,8) drops the first seven characters (L plus six date digits), and val
                ' turns the rest into a number; max returns Null on an empty table.
                maxSeq = cmdID.ExecuteScalar
                If maxSeq Is DBNull.Value Then
                    ' The first counter on an empty table is 1001.
                    dqID = 1001
                Else
                    ' If the highest counter is 1004, the new id ends in 1005; a value beyond the
                    ' Int32 range makes CInt throw, and the Catch undoes pending changes.
                    dqID = CInt(maxSeq.ToString) + 1
                End If
                Dim strday, strmonth, newID As String
                Dim nowDate As Date = Date.Now
                ' Pads month and day to two digits, so month 3 becomes 03, which keeps the date
                ' part at seven characters with the L.
                If Len(nowDate.Month.ToString()) = 1 Then
                    strmonth = "0" & nowDate.Month
                Else
                    strmonth = nowDate.Month
                End If
                If Len(nowDate.Day.ToString()) = 1 Then
                    strday = "0" & nowDate.Day
                Else
                    strday = nowDate.Day
                End If
                ' Joins L, the last two digits of the year, the day, the month and then the
                ' counter.
                newID = "L" & CStr(nowDate.Year).Substring(2, 2) & strday & strmonth & dqID

                Dim rowX As DataRow
                rowX = frmCus.dsLxr.Tables("linkman").NewRow
                rowX.Item("id") = newID
                rowX.Item("linkname") = txtName.Text
                rowX.Item("certificate") = comZJ.Text
                rowX.Item("codeid") = txtZJID.Text
                rowX.Item("phone") = txtTel.Text
                rowX.Item("mobile") = txtMobile.Text
                rowX.Item("email") = txtEmail.Text
                rowX.Item("remark") = txtRemark.Text
                ' cusid links the new contact to the customer shown in frmCus.
                rowX.Item("cusid") = frmCus.txtCusID.Text
                frmCus.dsLxr.Tables("linkman").Rows.Add(rowX)
                ' Adding the row before Update makes the adapter send it as an insert.
                frmCus.daLxr.Update(frmCus.dsLxr, "linkman")

            Catch ex As Exception
                frmCus.dsLxr.Tables("linkman").RejectChanges()
                MsgBox(ex.ToString)
                Exit Sub
            End Try

        End If
        ' Both exit buttons and FormClosed turn off the grid's new-row line in frmCus. The form
        ' closes even when nothing was saved, but stays open after a save that failed.
        frmCus.DataGridViewLXR.AllowUserToAddRows = False
        Me.Close()
    End Sub
End Class
