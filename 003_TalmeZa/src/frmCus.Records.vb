' Loads every customer row into dsCus when the form opens and shows one row at a time in the edit
' controls, with the shared index i marking which row is on screen. Navigation buttons, the two
' lookup methods and saves set i and then call bdtxt to copy that row into the controls, while
' initxt blanks them for a new entry. Saving either edits the row at i or builds a new id and
' appends a row, then writes the table back through daCus and asks frmMain to rebuild its customer
' tree. Whenever the id box changes or the form is activated, the grids are refilled from related
' tables keyed on that id.
Imports System.Data.OleDb

Partial Public Class frmCus
    Inherits System.Windows.Forms.Form

    '控件定义

    '加载表单事件
    Private Sub frmCus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Emptying the dataset first makes the fill below land in an empty table instead of adding
        ' to rows already held.
        dsCus.Clear()
        Dim n As Short
        '加载VIP客户分类
        Dim strSql2 As String = "select txt from cvip order by ccode asc"
        Dim selectCMD2 As OleDbCommand = New OleDbCommand(strSql2, connDB)
        Dim da_vip As New OleDbDataAdapter()
        Dim ds_vip As New DataSet()
        da_vip.SelectCommand = selectCMD2
        da_vip.Fill(ds_vip, "cvip")
        ' With no level rows the bound is -1 and the loop body never runs.
        For n = 0 To ds_vip.Tables("cvip").Rows.Count - 1
            Me.comCusClevel.Items.Add(ds_vip.Tables("cvip").Rows(n)(0))
        Next

        ' i starts at 0 so it has a defined value even if the customer fill throws.
        i = 0
        Try
            '加载客户信息
            Dim strSql As String = "SELECT id,name,clevel,sex,birthday,zengjianID,zengjian,isbirthday,phone,fax,mobile,email,qq,msn,company,headship,address,city,web,post,love,remark from customer order by id asc"
            Dim selectCMD As OleDbCommand = New OleDbCommand(strSql, connDB)

            daCus.SelectCommand = selectCMD
            daCus.Fill(dsCus, "customer")
            If dsCus.Tables("customer").Rows.Count > 0 Then
                ' The form opens on the last row in id order, e.g. 5 rows give i = 4.
                i = dsCus.Tables("customer").Rows.Count - 1
                bdtxt(i)
            Else
                ' With an empty table the form starts blank and the navigation buttons are
                ' disabled, since each of them indexes a row that would not exist.
                Call initxt()
                btnCusFirst.Enabled = False
                btnCusEof.Enabled = False
                btnCusNext.Enabled = False
                btnCusPrevious.Enabled = False
            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub
    '绑定客户信息
    Private Sub bdtxt(ByVal rowIndex As Short)
        ' Every field is read by ordinal in the order of the SELECT in frmCus_Load, and dsCus
        ' holds only the customer table, which is why Tables(0) is used.
        txtCusID.Text = dsCus.Tables(0).Rows(rowIndex).Item(0).ToString
        txtCusName.Text = dsCus.Tables(0).Rows(rowIndex).Item(1).ToString
        comCusClevel.Text = dsCus.Tables(0).Rows(rowIndex).Item(2).ToString
        cmbCusSex.Text = dsCus.Tables(0).Rows(rowIndex).Item(3).ToString
        ' Rebuilding the date from year, month and day drops any time part; the birthday column
        ' must hold a date for Year to accept it.
        dtpCusBirthday.Value = New Date(Year(dsCus.Tables(0).Rows(rowIndex).Item(4)), Month(dsCus.Tables(0).Rows(rowIndex).Item(4)), DateAndTime.Day(dsCus.Tables(0).Rows(rowIndex).Item(4)))
        txtzhengjian.Text = dsCus.Tables(0).Rows(rowIndex).Item(5).ToString
        cmbCusZJ.Text = dsCus.Tables(0).Rows(rowIndex).Item(6).ToString
        ' The stored flag drives the two radio buttons as a pair, so one is checked and the other
        ' cleared; saving writes back only RadioButton1.Checked.
        RadioButton1.Checked = dsCus.Tables(0).Rows(rowIndex).Item(7)
        RadioButton2.Checked = Not dsCus.Tables(0).Rows(rowIndex).Item(7)
        txtCusPhone.Text = dsCus.Tables(0).Rows(rowIndex).Item(8).ToString
        txtCusFax.Text = dsCus.Tables(0).Rows(rowIndex).Item(9).ToString
        txtCusMobile.Text = dsCus.Tables(0).Rows(rowIndex).Item(10).ToString
        txtCusEmail.Text = dsCus.Tables(0).Rows(rowIndex).Item(11).ToString
        txtCusQQ.Text = dsCus.Tables(0).Rows(rowIndex).Item(12).ToString
        txtCusMsn.Text = dsCus.Tables(0).Rows(rowIndex).Item(13).ToString
        txtCusCom.Text = dsCus.Tables(0).Rows(rowIndex).Item(14).ToString
        txtCusHeadship.Text = dsCus.Tables(0).Rows(rowIndex).Item(15).ToString
        txtCusAddress.Text = dsCus.Tables(0).Rows(rowIndex).Item(16).ToString
        txtCusCity.Text = dsCus.Tables(0).Rows(rowIndex).Item(17).ToString
        txtCusWeb.Text = dsCus.Tables(0).Rows(rowIndex).Item(18).ToString
        txtCusPost.Text = dsCus.Tables(0).Rows(rowIndex).Item(19).ToString
        rtxtCusLove.Text = dsCus.Tables(0).Rows(rowIndex).Item(20).ToString
        rtxtCusRemark.Text = dsCus.Tables(0).Rows(rowIndex).Item(21).ToString
        ' The call-log id is cleared whenever a stored record is shown, because only the insert
        ' branch of btnCusSave_Click links a call log.
        txtTellogID.Text = ""
    End Sub
    '初始化客户数据窗体
    Public Sub initxt()
        ' An empty id is what marks a new record: btnCusSave_Click inserts when txtCusID is empty
        ' and updates row i otherwise. Clearing it also fires txtCusID_TextChanged, which
        ' requeries the grids with an empty id.
        txtCusID.Text = ""
        txtCusName.Text = ""
        ' The defaults below are plain control text and go into a saved row unchanged unless the
        ' user edits them.
        comCusClevel.Text = "VIP客户"
        cmbCusSex.Text = "男"
        dtpCusBirthday.Value = New Date(1980, 1, 1)
        txtzhengjian.Text = ""
        cmbCusZJ.Text = "身份证"
        RadioButton1.Checked = True
        RadioButton2.Checked = False
        txtCusPhone.Text = ""
        txtCusFax.Text = ""
        txtCusMobile.Text = ""
        txtCusEmail.Text = ""
        txtCusQQ.Text = ""
        txtCusMsn.Text = ""
        txtCusCom.Text = ""
        txtCusHeadship.Text = ""
        txtCusAddress.Text = ""
        txtCusCity.Text = ""
        txtCusWeb.Text = ""
        txtCusPost.Text = ""
        rtxtCusLove.Text = ""
        rtxtCusRemark.Text = ""
        txtTellogID.Text = ""
    End Sub
    '第一记录
    Private Sub btnCusFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCusFirst.Click
        ' Row 0 must exist; with an empty table at load this button is disabled.
        i = 0
        bdtxt(i)
    End Sub
    '上一记录
    Private Sub btnCusPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCusPrevious.Click
        ' At the first row nothing happens; there is no wrap to the end.
        If i <> 0 Then
            i = i - 1
            bdtxt(i)
        End If
    End Sub
    '下一记录
    Private Sub btnCusNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCusNext.Click
        ' With 5 rows and i = 4 the test fails, so the last row stays shown.
        If i < dsCus.Tables(0).Rows.Count - 1 Then
            i += 1
            bdtxt(i)
        End If
    End Sub
    '最后记录
    Private Sub btnCusEof_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCusEof.Click
        ' An empty table would give i = -1, which bdtxt cannot index.
        i = (dsCus.Tables(0).Rows.Count - 1)
        bdtxt(i)
    End Sub
    '通过电话号码查询用户号码
    Public Sub seekCusbyTel(ByVal strTel As String)
        Try
            Dim matchRows() As DataRow
            ' An exact match on either the phone or the mobile column counts.
            matchRows = dsCus.Tables("customer").Select("phone='" + strTel + "' or mobile='" + strTel + "'")
            ' Only a single match is shown; no match or several matches, such as two customers
            ' sharing one number, clear the form and prefill the number so a new customer can be
            ' entered.
            If matchRows.Length = 1 Then
                ' IndexOf turns the matched row back into a position so the navigation buttons
                ' continue from it.
                i = dsCus.Tables(0).Rows.IndexOf(matchRows(0))
                bdtxt(i)
            Else
                Call initxt()
                txtCusPhone.Text = strTel
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    '通过ID查找客户
    Public Sub seekCusbyID(ByVal id As String)
        Try
            Dim matchRows() As DataRow
            ' When no row matches, the form and i are left as they were; with several matches the
            ' first is used.
            matchRows = dsCus.Tables("customer").Select("id='" + id + "'")
            If matchRows.Length > 0 Then
                i = dsCus.Tables(0).Rows.IndexOf(matchRows(0))
                bdtxt(i)
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    '添加事件
    Private Sub btnCusAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCusAdd.Click
        ' Nothing is added to the table here; the row is only created when Save runs with an empty
        ' id.
        Call initxt()
    End Sub
    '保存客户信息
    Private Sub btnCusSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCusSave.Click
        ' Both checks run before any data access: a name is required, and at least one of phone or
        ' mobile.
        If txtCusName.Text = "" Then
            MsgBox("客户姓名不可为空!", MsgBoxStyle.Information, "提示信息:")
            Exit Sub
        End If
        If txtCusPhone.Text = "" And txtCusMobile.Text = "" Then
            MsgBox("客户电话不可为空!", MsgBoxStyle.Information, "提示信息:")
            Exit Sub
        End If
        ' The update path assumes i still points at the record on screen, since the row is taken
        ' by position, not by id.
        If txtCusID.Text <> "" Then
            '更新客户信息
            Try
                Dim dr As DataRow
                dr = dsCus.Tables("customer").Rows(i)
                ' BeginEdit and EndEdit group the column writes into one edit of the row.
                dr.BeginEdit()
                dr("name") = txtCusName.Text
                dr("clevel") = comCusClevel.Text
                dr("sex") = cmbCusSex.Text
                dr("birthday") = dtpCusBirthday.Value
                dr("zengjianID") = txtzhengjian.Text
                dr("zengjian") = cmbCusZJ.Text
                dr("isbirthday") = RadioButton1.Checked
                dr("phone") = txtCusPhone.Text
                dr("fax") = txtCusFax.Text
                dr("mobile") = txtCusMobile.Text
                dr("email") = txtCusEmail.Text
                dr("qq") = txtCusQQ.Text
                dr("msn") = txtCusMsn.Text
                dr("company") = txtCusCom.Text
                dr("headship") = txtCusHeadship.Text
                dr("address") = txtCusAddress.Text
                dr("city") = txtCusCity.Text
                dr("web") = txtCusWeb.Text
                dr("post") = txtCusPost.Text
                dr("love") = rtxtCusLove.Text
                dr("remark") = rtxtCusRemark.Text
                dr.EndEdit()
                ' Update sends every pending change in the customer table, not only this row.
                daCus.Update(dsCus, "customer")
                MsgBox("客户信息更新成功!", MsgBoxStyle.Information, "提示")
                ' The tree is rebuilt so a changed name or level shows in the main form.
                frmMain.createCusTree()
            Catch ex As Exception
                ' A refused update puts the row back as stored, so no later save sends it again.
                dsCus.Tables("customer").RejectChanges()
                MsgBox(ex.ToString)
            End Try
        Else
            '增加
            Dim strDay As String
            Dim strMonth As String
            '生成编码
            Dim maxCmd As New OleDb.OleDbCommand
            ' ExecuteScalar needs connDB already open; unlike a data adapter's Fill, it does not
            ' open the connection itself.
            maxCmd.Connection = connDB
            ' The sequence number is taken from what follows the date part of the existing ids,
            ' compared as a number, so it goes on past 99999.
            maxCmd.CommandText = "select max(val(mid(id,8))) from customer"
            ' Mid from position 8 skips "C" and the six date digits, e.g. an id ending in 10003
            ' gives 10003. The sequence is the maximum over all ids, so it does not restart each
            ' day.
            Dim maxSeq As Object = maxCmd.ExecuteScalar
            Dim seqNumber As Long
            ' An empty table makes Max return Null, so the first customer gets 10001.
            If maxSeq Is DBNull.Value Then
                seqNumber = 10001
            Else
                seqNumber = CInt(maxSeq.ToString) + 1
            End If
            ' Date.Now is read once so year, month and day all come from the same instant.
            Dim nowDate As Date = Date.Now
            ' Single-digit months and days are zero-padded, e.g. 3 becomes "03", keeping the date
            ' part at six digits so Mid(id,8) finds the sequence.
            If Len(nowDate.Month.ToString) = 1 Then
                strMonth = "0" & nowDate.Month
            Else
                strMonth = nowDate.Month
            End If
            If Len(nowDate.Day.ToString) = 1 Then
                strDay = "0" & nowDate.Day
            Else
                strDay = nowDate.Day
            End If
            ' Builds the id as "C", then the last two digits of the year, then month, day and
            ' sequence. With a five-digit sequence this is a 12-character id, then 13.
            Dim strCode As String = "C" & nowDate.Year.ToString.Substring(2, 2) & strMonth & strDay & seqNumber
            Try
                ' The new id is put in the text box before the row is built; this also fires
                ' txtCusID_TextChanged, refreshing the grids for the new id.
                txtCusID.Text = strCode
                Dim row As DataRow
                row = dsCus.Tables("customer").NewRow()

                row("id") = txtCusID.Text
                row("name") = txtCusName.Text
                row("clevel") = comCusClevel.Text
                row("sex") = cmbCusSex.Text
                row("birthday") = dtpCusBirthday.Value
                row("zengjianID") = txtzhengjian.Text
                row("zengjian") = cmbCusZJ.Text
                row("isbirthday") = RadioButton1.Checked
                row("phone") = txtCusPhone.Text
                row("fax") = txtCusFax.Text
                row("mobile") = txtCusMobile.Text
                row("email") = txtCusEmail.Text
                row("qq") = txtCusQQ.Text
                row("msn") = txtCusMsn.Text
                row("company") = txtCusCom.Text
                row("headship") = txtCusHeadship.Text
                row("address") = txtCusAddress.Text
                row("city") = txtCusCity.Text
                row("web") = txtCusWeb.Text
                row("post") = txtCusPost.Text
                row("love") = rtxtCusLove.Text
                row("remark") = rtxtCusRemark.Text
                ' The row is added to the table first and then inserted by Update; if either step
                ' throws, the catch below undoes it.
                dsCus.Tables("customer").Rows.Add(row)
                daCus.Update(dsCus, "customer")
                ' i now points at the new row and the id box is filled, so a second save updates
                ' this record instead of inserting it again.
                i = dsCus.Tables("customer").Rows.IndexOf(row)
                ' The log text uses the name column, ordinal 1, of the row just saved.
                CreateLog("添加客户" & dsCus.Tables("customer").Rows(i)(1))
                MsgBox("客户信息添加成功!", MsgBoxStyle.Information, "提示")
                frmMain.createCusTree()

                '收集电话信息
                If (txtTellogID.Text <> "") Then
                    Try
                        Dim strSqlLog As String = "update tellog set cusid=? where  id=?"
                        Dim logCmd As New OleDbCommand(strSqlLog, connDB)
                        logCmd.Parameters.AddWithValue("?", txtCusID.Text)
                        ' A non-numeric call-log id makes CInt throw, which the inner catch
                        ' reports.
                        logCmd.Parameters.AddWithValue("?", CInt(txtTellogID.Text))
                        logCmd.ExecuteNonQuery()
                    Catch ex As Exception
                        MsgBox(ex.ToString)
                    End Try
                End If

            Catch ex As Exception
                ' A refused insert drops the new row and its id, so saving again inserts instead of
                ' updating the record at i.
                If dsCus.HasChanges Then
                    dsCus.Tables("customer").RejectChanges()
                    txtCusID.Text = ""
                End If
                MsgBox(ex.ToString)
            End Try
        End If

    End Sub
    ''' <summary>
    ''' This button deletes the shown customer, but only when no linkman, orders or visit row refers
    ''' to its id.
    ''' </summary>
    Private Sub btnCusCancle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCusCancle.Click
        If txtCusID.Text <> "" Then
            Dim cmd As New OleDb.OleDbCommand
            cmd.Connection = connDB
            cmd.CommandText = "select id from linkman where cusid=?"
            ' The one parameter stays bound while CommandText changes, so each of the three
            ' queries tests the same id.
            cmd.Parameters.AddWithValue("?", txtCusID.Text)
            Dim linkmanID As Object = cmd.ExecuteScalar
            ' ExecuteScalar returns Nothing when the query finds no row, so any returned value
            ' means a related record exists.
            If Not IsNothing(linkmanID) Then
                MsgBox("该客户有联系人信息,不能删除!", MsgBoxStyle.Critical, "警告")
                Exit Sub
            End If
            cmd.CommandText = "select orderID from orders where cusid=?"
            Dim orderID As Object = cmd.ExecuteScalar
            If Not IsNothing(orderID) Then
                MsgBox("该客户有销售记录,不能删除!", MsgBoxStyle.Critical, "警告")
                Exit Sub
            End If
            cmd.CommandText = "select id from visit where cusid=?"
            Dim visitID As Object = cmd.ExecuteScalar
            If Not IsNothing(visitID) Then
                MsgBox("该客户有拜访记录,不能删除!", MsgBoxStyle.Critical, "警告")
                Exit Sub
            End If
            If MsgBox("确实要删除此条记录吗?", MsgBoxStyle.YesNo, "询问") = MsgBoxResult.Yes Then
                Dim dr As DataRow
                dr = dsCus.Tables("customer").Rows(i)
                ' Delete only marks the row; Update sends the delete, after which the row leaves
                ' the table.
                dr.Delete()
                daCus.Update(dsCus, "customer")
                ' The name comes from the text box because the row itself is already deleted.
                CreateLog("删除客户" & txtCusName.Text)
                ' After deleting, the last row is shown; an empty table leaves i = -1 and the form
                ' is blanked instead.
                i = (dsCus.Tables("customer").Rows.Count - 1)
                If i >= 0 Then
                    bdtxt(i)
                Else
                    Call initxt()
                End If
                frmMain.createCusTree()
            End If
        End If
    End Sub
    '联系人DataGridView显示
    Private Sub frmCus_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Refilling on every activation shows related records added or changed in other forms.
        Call bataBindingLXY()
        Call bataBindingBF()
        Call bataBindingYY()
        Call bataBindingOrder()
        Call bataBindingTH()
    End Sub
    ''' <summary>
    ''' Every change of the id, from navigation, lookup, blanking or a new id, refills all grids for
    ''' that customer.
    ''' </summary>
    Private Sub txtCusID_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCusID.TextChanged
        bataBindingLXY()
        bataBindingBF()
        bataBindingYY()
        bataBindingOrder()
        bataBindingTH()
    End Sub
    ''' <summary>
    ''' Each grid refill follows the same order: drop grid columns, reset the dataset, fill with the
    ''' id as parameter, then set headers by column name, so names in the SELECT must match the
    ''' names used here.
    ''' </summary>
    Private Sub bataBindingLXY()
        '控制DataGrid
        Me.DataGridViewLXR.Columns.Clear()
        Try
            Dim strSql3 As String = "select id,linkname,certificate,codeid,phone,mobile,email,remark,cusid  from linkman where cusid =  ?"
            Dim selectCMD3 As OleDbCommand = New OleDbCommand(strSql3, connDB)
            selectCMD3.Parameters.AddWithValue("?", txtCusID.Text)
            ' Reset removes the table and its schema, so the fill rebuilds the columns that the
            ' grid then generates afresh.
            Me.dsLxr.Reset()
            Me.daLxr.SelectCommand = selectCMD3
            Me.daLxr.Fill(dsLxr, "linkman")

            DataGridViewLXR.DataSource = dsLxr.Tables("linkman")
            DataGridViewLXR.Columns("id").Visible = False
            DataGridViewLXR.Columns("linkname").HeaderText = "联系人"
            DataGridViewLXR.Columns("certificate").HeaderText = "证件"
            DataGridViewLXR.Columns("codeid").HeaderText = "证件号码"
            DataGridViewLXR.Columns("phone").HeaderText = "电话"
            DataGridViewLXR.Columns("mobile").HeaderText = "手机"
            DataGridViewLXR.Columns("email").HeaderText = "邮箱"
            DataGridViewLXR.Columns("remark").HeaderText = "备注"
            DataGridViewLXR.Columns("cusid").Visible = False

        Catch ex As Exception
            MsgBox("绑定联系人信息出错")
        End Try
    End Sub

    ''' <summary>
    ''' DataGridViewOrderList is only emptied here, never filled, so it is blank after each change
    ''' of customer.
    ''' </summary>
    Private Sub bataBindingOrder()
        '控制DataGrid
        Me.DataGridViewOrder.Columns.Clear()
        Me.DataGridViewOrderList.Columns.Clear()
        Try
            ' Rows are sorted by autotime even though that column is not among those returned.
            Dim strSql3 As String = "select orderid,cusid,linkman,telphone,mobile,address,postcode,addtime,state,remark  from orders where cusid =  ? order by autotime asc"
            Dim selectCMD3 As OleDbCommand = New OleDbCommand(strSql3, connDB)
            selectCMD3.Parameters.AddWithValue("?", txtCusID.Text)
            Me.dsOrder.Reset()
            Me.daOrder.SelectCommand = selectCMD3
            Me.daOrder.Fill(dsOrder, "orders")

            DataGridViewOrder.DataSource = dsOrder.Tables("orders")
            DataGridViewOrder.Columns("orderID").HeaderText = "订单号"
            DataGridViewOrder.Columns("addtime").HeaderText = "开单日期"
            DataGridViewOrder.Columns("state").HeaderText = "订单状态"
            DataGridViewOrder.Columns("remark").HeaderText = "备注"
            DataGridViewOrder.Columns("cusid").Visible = False
            DataGridViewOrder.Columns("linkman").Visible = False
            DataGridViewOrder.Columns("telphone").Visible = False
            DataGridViewOrder.Columns("mobile").Visible = False
            DataGridViewOrder.Columns("address").Visible = False
            DataGridViewOrder.Columns("postcode").Visible = False

        Catch ex As Exception
            MsgBox("绑定绑定销售信息出错")
        End Try
    End Sub

    Private Sub bataBindingBF()
        '控制DataGrid
        Me.DataGridViewBF.Columns.Clear()

        Try
            ' Visits with ctype=1 are shown; Format turns date and time into text for display,
            ' while sorting still uses the raw cdate and ctime.
            Dim strSql2 As String = "select id,Format(cdate,'yyyy-MM-dd') as mdate,Format(ctime,'HH:mm') as mtime,title,cmethod,hr,content,cusid  from visit where ctype=1 and cusid =  ? order by cdate asc,ctime asc"
            Dim selectCMD2 As OleDbCommand = New OleDbCommand(strSql2, connDB)
            selectCMD2.Parameters.AddWithValue("?", txtCusID.Text)
            Me.dsBF.Reset()
            Me.daBF.SelectCommand = selectCMD2
            Me.daBF.Fill(dsBF, "visit")

            DataGridViewBF.DataSource = dsBF.Tables("visit")
            DataGridViewBF.Columns("id").Visible = False
            DataGridViewBF.Columns("mdate").HeaderText = "日期"
            DataGridViewBF.Columns("mtime").HeaderText = "时间"
            DataGridViewBF.Columns("title").HeaderText = "主题"
            DataGridViewBF.Columns("cmethod").HeaderText = "联系方式"
            DataGridViewBF.Columns("hr").HeaderText = "我方人员"
            DataGridViewBF.Columns("content").HeaderText = "内容"
            DataGridViewBF.Columns("cusid").Visible = False
        Catch ex As Exception
            MsgBox("绑定绑定拜访信息出错")
        End Try
    End Sub

    Private Sub bataBindingYY()
        '控制DataGrid
        Me.DataGridViewYY.Columns.Clear()
        Try
            ' The same visit table is read with ctype=0, filled into a table named booking, which
            ' is the name the grid binding below looks up.
            Dim strSql3 As String = "select id,Format(cdate,'yyyy-MM-dd') as mdate,Format(ctime,'HH:mm') as mtime,title,cmethod,content,ctype,cusid  from visit where ctype=0 and cusid =  ? order by cdate asc,ctime asc"
            Dim selectCMD3 As OleDbCommand = New OleDbCommand(strSql3, connDB)
            selectCMD3.Parameters.AddWithValue("?", txtCusID.Text)
            Me.dsYY.Reset()
            Me.daYY.SelectCommand = selectCMD3
            Me.daYY.Fill(dsYY, "booking")

            DataGridViewYY.DataSource = dsYY.Tables("booking")
            DataGridViewYY.Columns("id").Visible = False
            DataGridViewYY.Columns("mdate").HeaderText = "日期"
            DataGridViewYY.Columns("mtime").HeaderText = "时间"
            DataGridViewYY.Columns("title").HeaderText = "预约主题"
            DataGridViewYY.Columns("cmethod").HeaderText = "联系方式"
            DataGridViewYY.Columns("content").HeaderText = "备注"
            DataGridViewYY.Columns("ctype").Visible = False
            DataGridViewYY.Columns("cusid").Visible = False
        Catch ex As Exception
            MsgBox("绑定绑定预约信息出错")
        End Try
    End Sub


End Class
