' Lists call records from the tellog table in ListView1 and lets the user filter and delete them.
' On load it puts two date pickers and two check boxes into ToolStrip1 and shows the 50 newest
' records. For "Admin" these are all users' records; for anyone else, only those whose userID
' equals gCzy. The query button builds a new SQL string from the pickers and check boxes, and it
' shares one binding method with the load handler. Two delete handlers remove the selected record
' by its id, first from the database and then from the list.
Imports System.Data.OleDb

Public Class frmTelList

    Dim daTel As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter
    Dim cbTel As OleDb.OleDbCommandBuilder = New OleDb.OleDbCommandBuilder(daTel)
    Dim dsTel As DataSet = New DataSet

    ''' <summary>
    ''' These are fields because the query button reads their state later, while the pickers are
    ''' locals read back through ToolStrip1.Items(1) and Items(3).
    ''' </summary>
    Dim CheckBox1 As CheckBox = New CheckBox
    Dim CheckBox2 As CheckBox = New CheckBox
    Private Sub frmTelList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim startPicker As DateTimePicker = New DateTimePicker
            startPicker.Format = DateTimePickerFormat.Long
            startPicker.Width = 110
            startPicker.Value = #10/01/2008#
            ' Index 1 for the start picker and index 3 for the end picker must stay fixed, because
            ' ToolStripButton1_Click reads the dates from exactly those positions; the later
            ' inserts at 5 and 7 do not shift them.
            ToolStrip1.Items.Insert(1, New ToolStripControlHost(startPicker))

            Dim endPicker As DateTimePicker = New DateTimePicker
            endPicker.Format = DateTimePickerFormat.Long
            endPicker.Width = 110
            endPicker.Value = Now.Date
            ToolStrip1.Items.Insert(3, New ToolStripControlHost(endPicker))

            CheckBox1.Checked = True
            CheckBox2.Checked = True

            ToolStrip1.Items.Insert(5, New ToolStripControlHost(CheckBox1))
            ToolStrip1.Items.Insert(7, New ToolStripControlHost(CheckBox2))

            Dim msql As String = ""

            If gCzy = "Admin" Then
                msql = "SELECT top 50 id,telcode,sdate,edate,ctype,remark from tellog order by sdate desc"
                DataGridViewTelListBinding(msql)
            Else
                msql = "SELECT top 50 id,telcode,sdate,edate,ctype,remark from tellog where userID=? order by sdate desc"
                DataGridViewTelListBinding(msql, gCzy)
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' ListView.Clear removes columns as well as items, so each call re-adds the four columns and
    ''' starts from an empty list.
    ''' </summary>
    Private Sub DataGridViewTelListBinding(ByVal sql As String, Optional ByVal userId As String = Nothing)
        ListView1.Clear()
        ListView1.FullRowSelect = True
        ListView1.View = View.Details
        ListView1.SmallImageList = ImageList2

        ListView1.Columns.Add("电话号码", 174, HorizontalAlignment.Left)
        ListView1.Columns.Add("来电时间", 128, HorizontalAlignment.Left)
        ListView1.Columns.Add("通话时间", 128, HorizontalAlignment.Left)
        ListView1.Columns.Add("备注", 180, HorizontalAlignment.Left)

        Dim reader As OleDbDataReader = Nothing
        Try
            Dim cmd As OleDbCommand = New OleDbCommand
            cmd.Connection = connDB
            cmd.CommandText = sql
            ' OleDb fills each ? by position, not by name, so a userId must be passed exactly when
            ' the SQL holds one ? placeholder.
            If userId IsNot Nothing Then
                cmd.Parameters.AddWithValue("@userID", userId)
            End If
            reader = cmd.ExecuteReader
            While reader.Read
                Dim ele As ListViewItem = New ListViewItem
                ' Reader indexes follow the SELECT order: 0 id, 1 telcode, 2 sdate, 3 edate, 4
                ' ctype, 5 remark. The id kept in Tag is what the delete handlers use.
                ele.Text = reader(1)
                ele.Tag = reader(0)
                ' A start time of 2008-10-01 14:05 shows as "2008/10/01 14:05".
                ele.SubItems.Add(Format(reader(2), "yyyy/MM/dd HH:mm"))
                ' An empty end time or remark (Null) shows as an empty cell.
                ele.SubItems.Add(reader(3) & "")

                ele.SubItems.Add(reader(5) & "")
                ' ctype picks the row's icon from ImageList2.
                ele.ImageIndex = reader(4)
                ListView1.Items.Add(ele)
            End While
            ' The reader is closed on both paths so that no open reader is left on connDB for the
            ' next command.
            reader.Close()
        Catch ex As Exception
            If reader IsNot Nothing Then reader.Close()
            MessageBox.Show(ex.ToString)
        End Try

    End Sub


    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Dim ctypeFilter As String = ""

        ' With neither box checked, ctypeFilter stays empty, so both directions are listed, the
        ' same as with both checked.
        If CheckBox1.Checked And CheckBox2.Checked Then
            ctypeFilter = ""
        ElseIf CheckBox1.Checked Then
            ' Only CheckBox1 checked lists ctype 0 rows; only CheckBox2 checked lists ctype 1
            ' rows.
            ctypeFilter = " and ctype=0 "
        ElseIf CheckBox2.Checked Then
            ctypeFilter = " and ctype=1 "
        End If

        Dim sql As String
        If gCzy = "Admin" Then
            ' The upper bound is one day past the end picker, so calls at any time on the end date
            ' fall inside BETWEEN. For an end date of 2009/03/05, the bound is 2009/03/06 00:00.
            ' This query has no TOP limit, so every matching row is returned.
            sql = "select id,telcode,sdate,edate,ctype,remark from tellog where sdate between #" & Convert.ToDateTime(ToolStrip1.Items(1).Text) & "# and #" & DateAdd(DateInterval.Day, 1, Convert.ToDateTime(ToolStrip1.Items(3).Text)) & "# " & ctypeFilter & " order by sdate desc"
            DataGridViewTelListBinding(sql)
        Else
            sql = "select id,telcode,sdate,edate,ctype,remark from tellog  where userid=?and sdate between #" & Convert.ToDateTime(ToolStrip1.Items(1).Text) & "# and #" & DateAdd(DateInterval.Day, 1, Convert.ToDateTime(ToolStrip1.Items(3).Text)) & "# " & ctypeFilter & " order by sdate desc"
            DataGridViewTelListBinding(sql, gCzy)
        End If
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        If ListView1.SelectedItems.Count > 0 Then

            ' Only the first selected item is deleted, even when several are selected.
            If MsgBox("确实要删除吗?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "询问") = MsgBoxResult.Yes Then

                Try
                    Dim strsql As String = "delete from tellog where id=?"
                    Dim comm As OleDbCommand = New OleDbCommand(strsql, connDB)
                    comm.Parameters.AddWithValue("@id", ListView1.SelectedItems(0).Tag)
                    comm.ExecuteNonQuery()
                    ' The list item is removed only after the DELETE runs without throwing, so the
                    ' list and the table stay in step.
                    ListView1.Items.Remove(ListView1.SelectedItems(0))

                Catch ex As Exception
                    MessageBox.Show(ex.ToString)
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Context-menu entry that runs the same confirm-and-delete steps as ToolStripButton3.
    ''' </summary>
    Private Sub 删除ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除ToolStripMenuItem.Click
        If ListView1.SelectedItems.Count > 0 Then

            If MsgBox("确实要删除吗?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "询问") = MsgBoxResult.Yes Then

                Try
                    Dim strsql As String = "delete from tellog where id=?"
                    Dim comm As OleDbCommand = New OleDbCommand(strsql, connDB)
                    comm.Parameters.AddWithValue("@id", ListView1.SelectedItems(0).Tag)
                    comm.ExecuteNonQuery()
                    ListView1.Items.Remove(ListView1.SelectedItems(0))

                Catch ex As Exception
                    MessageBox.Show(ex.ToString)
                End Try
            End If
        End If
    End Sub
End Class
