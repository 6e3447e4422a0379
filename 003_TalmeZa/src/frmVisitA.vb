''' <summary>
''' Shows one row at a time from the "visit" table in frmBFSeek's dataset dsBF, lets the user step
''' through the rows and edit them, and writes the row on screen back to the database. On load the
''' fields are cleared, then the row whose id matches the first cell of frmBFSeek's current grid row
''' is found and shown. The shared index i records which row is on screen. The navigation buttons
''' and the save all read or set it, with bdBF copying the row at i into the controls. Saving
''' updates the in-memory row first, then runs a parameterised OleDb update on connDB.
''' </summary>
Public Class frmVisitA
    ''' <summary>
    ''' Zero-based position of the displayed row in the visit table; being a Short it can hold
    ''' positions up to 32767.
    ''' </summary>
    Dim i As Short = 0
    ''' <summary>
    ''' iniBF runs first, so if frmBFSeek's grid has no current cell the swallowed exception leaves
    ''' a blank form with every button enabled.
    ''' </summary>
    Private Sub frmVisitA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Call iniBF()
        Try
            Call seekBF(frmBFSeek.DataGridView1.Rows(frmBFSeek.DataGridView1.CurrentCell.RowIndex).Cells(0).Value)
        Catch ex As Exception

        End Try
       
    End Sub

    ''' <summary>
    ''' Goes to the first row; at i = 0 there is nothing earlier, so First and Previous are
    ''' disabled.
    ''' </summary>
    Private Sub ButtonItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem1.Click
        Try
            i = 0
            Call bdBF(i)
            ButtonItem1.Enabled = False
            ButtonItem2.Enabled = False
            ButtonItem3.Enabled = True
            ButtonItem4.Enabled = True
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Does nothing at the first row; for example, from i = 1 it shows row 0 and disables First and
    ''' Previous.
    ''' </summary>
    Private Sub ButtonItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem2.Click
        If (i > 0) Then
            i -= 1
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

    ''' <summary>
    ''' Moves only while i is below the last index; with 5 rows, going from i = 3 to 4 reaches the
    ''' last row and disables Next and Last.
    ''' </summary>
    Private Sub ButtonItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem3.Click
        Try
            If i < frmBFSeek.dsBF.Tables("visit").Rows.Count - 1 Then
                i += 1
                Call bdBF(i)
                If i = (frmBFSeek.dsBF.Tables("visit").Rows.Count - 1) Then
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

    ''' <summary>
    ''' On an empty table the index becomes -1; bdBF then fails inside its own Try and the fields
    ''' keep their old values.
    ''' </summary>
    Private Sub ButtonItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem4.Click
        Try
            i = frmBFSeek.dsBF.Tables("visit").Rows.Count - 1
            Call bdBF(i)
            ButtonItem1.Enabled = True
            ButtonItem2.Enabled = True
            ButtonItem3.Enabled = False
            ButtonItem4.Enabled = False
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' With an empty id nothing is saved and the form simply closes.
    ''' </summary>
    Private Sub ButtonXsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonXsave.Click
        If txtid.Text <> "" Then
            Dim mydr As DataRow
            Dim updatesql As String
            Try
                mydr = frmBFSeek.dsBF.Tables("visit").Rows(i)
                mydr.BeginEdit()
                mydr("id") = txtid.Text
                ' The date and time are stored as text, so a time of 9:05 AM becomes "09:05".
                mydr("mdate") = Format(DateTimePicker1.Value, "yyyy-MM-dd")
                mydr("mtime") = Format(DateTimePicker2.Value, "HH:mm")
                mydr("title") = txtTitle.Text
                mydr("cmethod") = txtCmethod.Text
                mydr("hr") = txtHR.Text
                mydr("content") = txtContent.Text
                mydr.EndEdit()
                ' OleDb binds ? placeholders by position, not by name, so the AddWithValue calls
                ' below must stay in the same order as the placeholders, with id last.
                updatesql = "update visit set cdate=?,ctime=?,title=?,cmethod=?, hr=?,content=? where id= ?"
                Dim MyCommand As New OleDb.OleDbCommand(updatesql, connDB)
                MyCommand.Parameters.AddWithValue("@cdate", Format(DateTimePicker1.Value, "yyyy-MM-dd"))
                MyCommand.Parameters.AddWithValue("@ctime", Format(DateTimePicker2.Value, "HH:mm"))
                MyCommand.Parameters.AddWithValue("@title", txtTitle.Text)
                MyCommand.Parameters.AddWithValue("@cmethod", txtCmethod.Text)
                MyCommand.Parameters.AddWithValue("@hr", txtHR.Text)
                MyCommand.Parameters.AddWithValue("@content", txtContent.Text)
                MyCommand.Parameters.AddWithValue("@id", txtid.Text)
                MyCommand.ExecuteNonQuery()
                ' Marks the edited row as unchanged only after the database update has succeeded.
                mydr.AcceptChanges()
            Catch ex As Exception
                ' A failed save leaves the grid as the database has it, and the form open.
                frmBFSeek.dsBF.Tables("visit").RejectChanges()
                MsgBox(ex.Message)
                Exit Sub
            End Try
        End If
        Me.Close()
    End Sub

    Private Sub ButtonXexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonXexit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Reads the row by column position: 0 id, 1 date, 2 time, 3 title, 5 method, 6 hr, 7 content.
    ''' Column 4 appears only in the window caption. Any error is swallowed, which can leave the
    ''' controls partly filled.
    ''' </summary>
    Private Sub bdBF(ByVal rowIndex As Short)

        Try
            txtid.Text = frmBFSeek.dsBF.Tables(0).Rows(rowIndex)(0).ToString
            Dim visitDate As Date = IIf(IsDBNull(frmBFSeek.dsBF.Tables(0).Rows(rowIndex)(1)), Now, frmBFSeek.dsBF.Tables(0).Rows(rowIndex)(1))
            Dim visitTime As Date = IIf(IsDBNull(frmBFSeek.dsBF.Tables(0).Rows(rowIndex)(2)), Now, frmBFSeek.dsBF.Tables(0).Rows(rowIndex)(2))
            ' Both pickers get the row's date joined with its time, with seconds set to zero; an
            ' empty date or time takes the current one. One shows the date and the other shows HH:mm.
            DateTimePicker1.Value = New Date(visitDate.Year, visitDate.Month, visitDate.Day, visitTime.Hour, visitTime.Minute, 0)
            DateTimePicker2.Value = New Date(visitDate.Year, visitDate.Month, visitDate.Day, visitTime.Hour, visitTime.Minute, 0)
            txtTitle.Text = frmBFSeek.dsBF.Tables(0).Rows(rowIndex)(3).ToString
            Me.Text = "客户：" & frmBFSeek.dsBF.Tables(0).Rows(rowIndex)(4).ToString & "拜访、会面记录"
            txtCmethod.Text = frmBFSeek.dsBF.Tables(0).Rows(rowIndex)(5).ToString
            txtHR.Text = frmBFSeek.dsBF.Tables(0).Rows(rowIndex)(6).ToString
            txtContent.Text = frmBFSeek.dsBF.Tables(0).Rows(rowIndex)(7).ToString

        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Blanks the text fields, sets both pickers to the current minute with seconds at zero, and
    ''' enables all four navigation buttons.
    ''' </summary>
    Private Sub iniBF()
        DateTimePicker1.Value = New Date(Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, 0)
        DateTimePicker2.Value = New Date(Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, 0)
        txtid.Text = ""
        txtTitle.Text = ""
        txtCmethod.Text = ""
        txtHR.Text = ""
        txtContent.Text = ""
        ButtonItem1.Enabled = True
        ButtonItem2.Enabled = True
        ButtonItem3.Enabled = True
        ButtonItem4.Enabled = True
    End Sub
    ''' <summary>
    ''' Finds the row whose id matches and shows it; if none matches, i is reset to 0 and the form
    ''' is left blank.
    ''' </summary>
    Private Sub seekBF(ByVal id As String)
        Dim foundrows() As DataRow

        Try
            ' The id is placed inside quotes in the filter expression, so an id containing a quote
            ' makes Select throw, and the error is shown in a message box.
            foundrows = frmBFSeek.dsBF.Tables("visit").Select("id='" & id & "'")
            If foundrows.Length > 0 Then
                ' The position is taken from Tables(0) because bdBF reads from Tables(0), so i
                ' must index that table.
                i = frmBFSeek.dsBF.Tables(0).Rows.IndexOf(foundrows(0))
                Call bdBF(i)
            Else
                i = 0
                Call iniBF()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
End Class
