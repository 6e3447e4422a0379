' Fills and drives the tabs of a customer form: a call-log grid loaded from tellog, contact,
' visit, booking and order grids with add, edit, delete and refresh menu handlers, an order-detail
' grid reloaded whenever the order selection moves, two picture boxes that log and dial the
' customer's numbers through frmMain's USB phone box control, and a remark overlay for the call
' log. Add handlers set the shared flag to 0 and edit handlers set it to 1 just before opening the
' matching modal form. Deletes go through the form's DataSets and adapters, or through direct
' OleDb commands on connDB, and roll the grid back with RejectChanges when the adapter path
' throws.
Imports System.Data.OleDb
Partial Public Class frmCus
    Inherits System.Windows.Forms.Form

#Region "电话号码"

#End Region '电话号码

#Region "通话记录"

    '绑定通话记录
    Private Sub bataBindingTH()
        ' Clearing first makes each call rebuild the column set instead of appending a second copy
        ' of every column to the grid.
        Me.DataGridViewTH.Columns.Clear()

        Try
            Dim columndate As New DataGridViewTextBoxColumn
            Dim columnid As New DataGridViewTextBoxColumn
            Dim columnRemark As New DataGridViewTextBoxColumn
            Dim columntelcode As New DataGridViewTextBoxColumn
            Dim columnType As New DataGridViewTextBoxColumn
            Dim columntelname As New DataGridViewTextBoxColumn

            Dim strSqlTH As String = ""
            ' The Admin operator sees every call for the customer, and any other operator sees
            ' only rows whose userid equals gCzy. OleDb placeholders are positional, so parameters
            ' must be added in the order of the ? marks: userid then cusid, or cusid alone.
            If gCzy = "Admin" Then
                ' ctype is turned into a text label in a column named type, and rows come newest
                ' first by sdate.
                strSqlTH = "select id,iif(ctype=0,'来电',iif(ctype=1,'去电')) as type ,telcode,sdate,edate,remark from tellog where  cusid =  ?  order by sdate desc"

            Else
                strSqlTH = "select id,iif(ctype=0,'来电',iif(ctype=1,'去电')) as type ,telcode,sdate,edate,remark from tellog  where userid=? and  cusid =  ? order by sdate desc"

            End If


            Dim objCmdTH As New OleDbCommand(strSqlTH, connDB)
            If gCzy <> "Admin" Then
                ' If(gCzy, "") passes an empty string rather than Nothing when no operator name is
                ' set.
                objCmdTH.Parameters.AddWithValue("@userid", If(gCzy, ""))
            End If
            objCmdTH.Parameters.AddWithValue("@cusid", Me.txtCusID.Text)

            ' Reset discards the tables and schema from the previous fill, so the telphone table
            ' holds only this customer's rows rather than a merge with the last one.
            Me.dsTH.Reset()
            Me.daTH.SelectCommand = objCmdTH
            Me.daTH.Fill(dsTH, "telphone")
            ' Set before the data source, or the grid makes its own columns besides those below.
            Me.DataGridViewTH.AutoGenerateColumns = False
            Me.DataGridViewTH.DataSource = Me.dsTH.Tables("telphone")

            ' Added first, the hidden id column stays at index 0, which is what
            ' ButtonEnterTHRemark_Click reads through Cells(0) to find the tellog row to update.
            columnid.DataPropertyName = "id"
            columnid.HeaderText = "id"
            columnid.Name = "id"
            columnid.ReadOnly = True
            Me.DataGridViewTH.Columns.Add(columnid)
            columnid.Visible = False


            columntelcode.DataPropertyName = "telcode"
            columntelcode.HeaderText = "电话号码"
            columntelcode.Name = "telcode"
            columntelcode.ReadOnly = True
            Me.DataGridViewTH.Columns.Add(columntelcode)


            columndate.DataPropertyName = "sdate"
            columndate.HeaderText = "来电时间"
            columndate.Name = "sdate"
            columndate.ReadOnly = True
            Me.DataGridViewTH.Columns.Add(columndate)


            columnType.DataPropertyName = "type"
            columnType.HeaderText = "类型"
            columnType.Name = "type"
            columnType.ReadOnly = True
            Me.DataGridViewTH.Columns.Add(columnType)


            Dim columnedate As New DataGridViewTextBoxColumn
            columnedate.DataPropertyName = "edate"
            columnedate.HeaderText = "通话时间"
            columnedate.Name = "edate"
            columnedate.ReadOnly = True
            Me.DataGridViewTH.Columns.Add(columnedate)


            ' Remark is the one editable column, and its Name "remark" is the value
            ' DataGridViewTH_CellEnter tests before it shows the remark overlay.
            columnRemark.DataPropertyName = "remark"
            columnRemark.HeaderText = "备注(点击编辑)"
            columnRemark.Name = "remark"
            columnRemark.ReadOnly = False
            Me.DataGridViewTH.Columns.Add(columnRemark)

        Catch
            ' Any failure in the query or the binding ends here, leaving whatever columns were
            ' added before the exception.
            MsgBox("绑定通话记录出错")
        End Try

    End Sub

#End Region '通话记录

#Region "联系人"

    Private Sub ToolStripMenuItemLXRAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemLXRAdd.Click
        ' An empty customer id means no customer is loaded, so nothing opens.
        If Me.txtCusID.Text <> "" Then

            ' The dialogs receive no argument here; the shared flag, 0 for add and 1 for edit, is
            ' the only value these handlers set before opening them.
            flag = 0
            Me.DataGridViewLXR.AllowUserToAddRows = True
            frmLXR.ShowDialog()
        End If
    End Sub

    Private Sub DataGridViewLXR_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridViewLXR.DoubleClick
        Try
            Dim ind As Int16
            ' Reading CurrentRow.Index throws when the grid has no current row, which jumps to the
            ' Catch before the dialog opens; on double-click that Catch is silent.
            ind = DataGridViewLXR.CurrentRow.Index
            flag = 1

            frmLXR.ShowDialog()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub ToolStripMenuItemLXREdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemLXREdit.Click
        Try
            Dim ind As Int16
            ' With no current row this throws, and the Catch turns that into the prompt to add a
            ' contact first.
            ind = DataGridViewLXR.CurrentRow.Index
            flag = 1
            frmLXR.ShowDialog()

        Catch ex As Exception
            MsgBox("没有联系人可供编辑,请增加联系人", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub ToolStripMenuItemLXRDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemLXRDel.Click
        Dim rsp As MsgBoxResult
        rsp = MsgBox("确实要删除此条记录吗?", MsgBoxStyle.YesNo + vbQuestion, "询问")
        If (rsp = MsgBoxResult.Yes) Then
            Try
                ' The bound item of a grid row is a DataRowView, and its Row is the DataRow in
                ' dsLxr that Delete marks for removal.
                Dim aRow As DataRow = CType(Me.DataGridViewLXR.CurrentRow.DataBoundItem, DataRowView).Row
                aRow.Delete()
                ' Update sends the pending delete of the linkman table to the database through
                ' daLxr.
                daLxr.Update(Me.dsLxr, "linkman")
            Catch ex As Exception
                ' A refused delete leaves the grid as stored.
                Me.dsLxr.Tables("linkman").RejectChanges()
                MsgBox(ex.Message)
            End Try

        End If

    End Sub

    Private Sub ToolStripMenuItemLXRRef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemLXRRef.Click

        ' Refresh only repaints the grid; it does not query the database again.
        Me.DataGridViewLXR.Refresh()

    End Sub

#End Region '联系人

#Region "拜访"
    Private Sub addBFToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addBFToolStripMenuItem.Click
        ' Same pattern as the contact tab: no customer id, no dialog.
        If Me.txtCusID.Text <> "" Then

            flag = 0
            Me.DataGridViewBF.AllowUserToAddRows = True
            frmVisit.ShowDialog()
        End If


    End Sub

    Private Sub editBFToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editBFToolStripMenuItem.Click
        Try
            Dim ind As Int16
            ' Serves as the empty-grid check: no current row throws and shows the no-visit
            ' message.
            ind = DataGridViewBF.CurrentRow.Index
            flag = 1
            frmVisit.ShowDialog()
        Catch ex As Exception
            MsgBox("没有拜访可供编辑,请增加拜访", MsgBoxStyle.Information, "提示")
        End Try


    End Sub
    Private Sub DataGridViewBF_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridViewBF.DoubleClick
        Try
            Dim ind As Int16
            ' No current row throws here and the empty Catch swallows it, so double-clicking an
            ' empty grid does nothing.
            ind = DataGridViewBF.CurrentRow.Index
            flag = 1
            frmVisit.ShowDialog()
        Catch ex As Exception
        End Try


    End Sub

    Private Sub delBFToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles delBFToolStripMenuItem.Click
        Dim rsp As MsgBoxResult
        rsp = MsgBox("确实要删除此条记录吗?", MsgBoxStyle.YesNo + vbQuestion, "询问")
        If (rsp = MsgBoxResult.Yes) Then
            Try
                ' The DataRow behind the current visit row is marked deleted and daBF then writes
                ' the delete to the database.
                Dim aRow As DataRow = CType(Me.DataGridViewBF.CurrentRow.DataBoundItem, DataRowView).Row
                aRow.Delete()
                daBF.Update(Me.dsBF, "visit")
            Catch ex As Exception
                ' Restores the visit table to its last accepted state so the grid shows the
                ' deleted row again.
                Me.dsBF.Tables("visit").RejectChanges()
                MsgBox(ex.Message)
            End Try

        End If

    End Sub

#End Region '拜访

#Region "预约"

    Private Sub addYYToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addYYToolStripMenuItem.Click
        ' Same guard as the other add handlers: a booking is offered only when a customer id is
        ' present.
        If Me.txtCusID.Text <> "" Then

            flag = 0
            Me.DataGridViewYY.AllowUserToAddRows = True
            frmBooking.ShowDialog()
        End If
    End Sub

    Private Sub editYYToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editYYToolStripMenuItem.Click
        Try
            Dim ind As Int16
            ' Throws when the booking grid has no current row, leading to the Catch message.
            ind = DataGridViewYY.CurrentRow.Index
            flag = 1
            frmBooking.ShowDialog()
        Catch ex As Exception
            MsgBox("没有预约可供编辑!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub delYYToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles delYYToolStripMenuItem.Click
        Dim rsp As MsgBoxResult
        rsp = MsgBox("确实要删除此条记录吗?", MsgBoxStyle.YesNo + vbQuestion, "询问")
        If (rsp = MsgBoxResult.Yes) Then
            Try
                ' The DataRow behind the current booking row is deleted locally and daYY then
                ' sends the delete.
                Dim aRow As DataRow = CType(Me.DataGridViewYY.CurrentRow.DataBoundItem, DataRowView).Row
                aRow.Delete()
                daYY.Update(Me.dsYY, "booking")

            Catch ex As Exception
                Me.dsYY.Tables("booking").RejectChanges()
                MsgBox(ex.Message)
            End Try

        End If
    End Sub


    Private Sub DataGridViewYY_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridViewYY.DoubleClick
        Try
            Dim ind As Int16
            ' No current row throws and the silent Catch leaves the form unchanged.
            ind = DataGridViewYY.CurrentRow.Index
            flag = 1
            frmBooking.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

#End Region '预约

#Region "销售记录"

    Private Sub ToolStripMenuOrderEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuOrderEdit.Click
        Try
            Dim ind As Int16
            ind = DataGridViewOrder.CurrentRow.Index
            flag = 1
            ' Each order edit builds a new frmOrder, unlike the contact, visit and booking
            ' handlers, which show frmLXR, frmVisit and frmBooking.
            Dim ofrm As New frmOrder
            ofrm.ShowDialog()

        Catch ex As Exception
            MsgBox("没有销售记录可供编辑!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub ToolStripMenuOrderAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuOrderAdd.Click
        ' A new order needs a loaded customer; flag 0 is set before the new frmOrder is shown.
        If Me.txtCusID.Text <> "" Then
            flag = 0
            Dim ofrm As New frmOrder
            ofrm.ShowDialog()
        End If
    End Sub

    Private Sub ToolStripMenuOrderDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuOrderDel.Click
        Dim rsp As MsgBoxResult
        rsp = MsgBox("删除这条销售记录同时会删除相关销售信息,确实要删除吗?", MsgBoxStyle.YesNo + vbQuestion, "询问")
        If (rsp = MsgBoxResult.Yes) Then
            Try
                ' The order's DataRow is taken before anything is deleted, because its values
                ' cannot be read once Delete has marked it.
                Dim aRow As DataRow = CType(Me.DataGridViewOrder.CurrentRow.DataBoundItem, DataRowView).Row

                '删除订单,删除详细信息
                Dim detailStr As String = "delete * from orderdetail where orderID=?"
                ' Line items are removed by a direct command once the order is gone, so an order
                ' the database refuses to delete keeps its lines.
                Dim objCmdDetail As New OleDbCommand(detailStr, connDB)
                ' aRow(0) is the first column of the order row and supplies the orderID for the
                ' detail delete; it must be read before aRow.Delete.
                objCmdDetail.Parameters.AddWithValue("@orderID", aRow(0))

                ' Delete marks the row locally; nothing reaches the database until daOrder.Update
                ' runs.
                aRow.Delete()
                daOrder.Update(dsOrder, "orders")
                objCmdDetail.ExecuteNonQuery()

            Catch ex As Exception
                ' Puts the orders table back to its last accepted state so a refused delete still
                ' shows the order.
                dsOrder.Tables("orders").RejectChanges()
                MsgBox(ex.Message)
            End Try

        End If
    End Sub
    Private Sub DataGridViewOrder_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridViewOrder.DoubleClick
        Try
            Dim ind As Int16
            ' No current order row throws and the empty Catch ignores the double-click.
            ind = DataGridViewOrder.CurrentRow.Index
            flag = 1
            Dim ofrm As New frmOrder
            ofrm.ShowDialog()

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Runs on every selection move and builds a new DataSet and adapter each time, so the detail
    ''' grid never shows rows left from the previously selected order.
    ''' </summary>
    Private Sub DataGridViewOrder_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridViewOrder.SelectionChanged
        Try
            Dim dsOrderList As DataSet
            Dim daOrderList As OleDbDataAdapter
            Me.DataGridViewOrderList.Columns.Clear()
            dsOrderList = New DataSet
            daOrderList = New OleDbDataAdapter

            ' Each line's money value is price × amount × discount ÷ 10, aliased age: price 20,
            ' amount 3 and discount 8 give 20 × 3 × 8 ÷ 10 = 48.
            Dim strSqlOrderList As String = "select serial,name,unit,amount,price * amount * discount/10 as age  from orderdetail where orderid=?"
            Dim objCmdOrderList As New OleDbCommand(strSqlOrderList, connDB)
            ' Cells(0) of the current order row is the order id that filters the detail lines.
            objCmdOrderList.Parameters.AddWithValue("@orderid", Me.DataGridViewOrder.CurrentRow.Cells(0).Value)

            daOrderList.SelectCommand = objCmdOrderList
            daOrderList.Fill(dsOrderList, "orderdetaillist")

            ' Turned off before the data source is set so only the five columns built below
            ' appear.
            Me.DataGridViewOrderList.AutoGenerateColumns = False

            Dim sumCmd As New OleDbCommand
            sumCmd.Connection = connDB
            ' Sums the same formula over all lines of the order: lines worth 48 and 30 give 78.
            ' With no lines, Sum returns a database null.
            sumCmd.CommandText = "SELECT Sum(amount*price*discount/10) AS summer from orderdetail where orderid=?"
            sumCmd.Parameters.AddWithValue("@orderid", Me.DataGridViewOrder.CurrentRow.Cells(0).Value)
            ' ExecuteScalar returns the first column of the first row, which is the single summer
            ' value.
            Dim orderTotal = sumCmd.ExecuteScalar()


            Me.DataGridViewOrderList.DataSource = dsOrderList.Tables("orderdetaillist")

            Dim columnSerial As New DataGridViewTextBoxColumn
            columnSerial.DataPropertyName = "serial"
            columnSerial.HeaderText = "产品编号"
            columnSerial.Name = "serial"
            columnSerial.ReadOnly = True
            Me.DataGridViewOrderList.Columns.Add(columnSerial)


            Dim columnName As New DataGridViewTextBoxColumn
            columnName.DataPropertyName = "name"
            columnName.HeaderText = "产品名称"
            columnName.Name = "name"
            columnName.ReadOnly = True
            Me.DataGridViewOrderList.Columns.Add(columnName)


            Dim columnUnit As New DataGridViewTextBoxColumn
            columnUnit.DataPropertyName = "unit"
            columnUnit.HeaderText = "单位"
            columnUnit.Name = "unit"
            columnUnit.ReadOnly = True
            Me.DataGridViewOrderList.Columns.Add(columnUnit)

            Dim columnAmount As New DataGridViewTextBoxColumn
            columnAmount.DataPropertyName = "amount"
            columnAmount.HeaderText = "数量"
            ' The grid identifies this column by the Name given here, while DataPropertyName
            ' "amount" is what binds it to the amount field.
            columnAmount.Name = "unit"
            columnAmount.ReadOnly = True
            Me.DataGridViewOrderList.Columns.Add(columnAmount)

            Dim columnMoney As New DataGridViewTextBoxColumn
            ' Binds to the computed age column from the detail query, which holds the line money
            ' value.
            columnMoney.DataPropertyName = "age"
            columnMoney.HeaderText = "金额(元)"
            columnMoney.Name = "age"
            columnMoney.ReadOnly = True
            ' The "c" format shows the value as currency using the current culture's symbol and
            ' decimals.
            columnMoney.DefaultCellStyle.Format = "c"
            Me.DataGridViewOrderList.Columns.Add(columnMoney)

            Me.DataGridViewOrderList.Visible = True
            Me.DataGridViewOrderList.ReadOnly = False
            ' Rows can't be added by hand; detail lines come only from the query.
            Me.DataGridViewOrderList.AllowUserToAddRows = False

        Catch ex As Exception

        End Try




    End Sub



    Private Sub ToolStripMenuItemOrderRefref_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemOrderRefref.Click
        ' Repaints the order grid without reloading it from the database.
        Me.DataGridViewOrder.Refresh()

    End Sub

#End Region '销售记录

#Region "联系"
    Private Sub reBFToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles reBFToolStripMenuItem.Click
        ' Repaints the visit grid only; no new query is run.
        Me.DataGridViewBF.Refresh()
    End Sub

    Private Sub 刷新ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 刷新ToolStripMenuItem.Click
        ' Repaints the booking grid only; no new query is run.
        Me.DataGridViewYY.Refresh()
    End Sub
#End Region

#Region "日历"


#End Region

#Region "通话记录"
    Private Sub ToolStripMenuItemDelTH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemDelTH.Click
        Dim rsp As MsgBoxResult
        rsp = MsgBox("确实要删除此条记录吗?", MsgBoxStyle.YesNo + vbQuestion, "询问")
        If (rsp = MsgBoxResult.Yes) Then
            Try
                ' Unlike the other deletes, this one runs a DELETE on tellog by id directly and
                ' only then marks the local row deleted, so no adapter update is involved; any
                ' exception ends the handler without a message.
                Dim aRow As DataRow = CType(Me.DataGridViewTH.CurrentRow.DataBoundItem, DataRowView).Row
                Dim delstr As String = "delete from tellog where id=?"
                Dim objCmd As New OleDbCommand(delstr, connDB)
                ' aRow(0) is the id column, the first field of the call-log query.
                objCmd.Parameters.AddWithValue("@id", aRow(0))
                objCmd.ExecuteNonQuery()
                aRow.Delete()
            Catch ex As Exception

            End Try

        End If
    End Sub

#End Region
#Region "打电话"

    ''打住宅电话
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' The selected device is read first and used for the handsfree and dial calls below.
        Dim lnSelDevice As Long = frmMain.AxUsbPhoneBoxCtrl1.GetCurrentSelDevice()

        ' Trim before the length test, so a number of only spaces counts as empty and is refused.
        If Trim(Me.txtCusPhone.Text).Length < 1 Then
            MsgBox("电话号码为空,不能拨号", MsgBoxStyle.Information, "信息")
            Exit Sub
        End If

        ' m_bDeviceRun must be True; any other value stops the dial with a device message.
        If m_bDeviceRun <> True Then
            MsgBox("设备非正常插入不能拨打电话", MsgBoxStyle.Information, "信息")
            Exit Sub
        End If

        Try
            Dim telCode As String = Trim(Me.txtCusPhone.Text)
            ' With no customer loaded, "N" goes to both frmMain calls in place of a customer id,
            ' and the string insertDbTellog returns is passed on to insertItemtel.
            If Me.txtCusID.Text = "" Then
                Dim tellogid As String = frmMain.insertDbTellog(telCode, "N", 1)
                frmMain.insertItemtel(telCode, tellogid, "N", 1)
            Else
                Dim tellogid As String = frmMain.insertDbTellog(telCode, Me.txtCusID.Text, 1)
                frmMain.insertItemtel(telCode, tellogid, Me.txtCusID.Text, 1)
            End If

            ' Handsfree is switched off and then on for the selected device before the number is
            ' dialled.
            frmMain.AxUsbPhoneBoxCtrl1.HandFreeOff(lnSelDevice)
            frmMain.AxUsbPhoneBoxCtrl1.HandFreeOn(lnSelDevice)

            ' The trimmed number is dialled together with its character count, so "0101234" is
            ' sent with length 7.
            frmMain.AxUsbPhoneBoxCtrl1.DialNumber(lnSelDevice, telCode, telCode.Length)

        Catch ex As Exception
            ' ex.ToString shows the exception type, message and stack trace, not just the message.
            MessageBox.Show(ex.ToString)
        End Try

    End Sub

    Private Sub PictureBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        ' Restores the normal pointer once the mouse leaves the dial image.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        ' Shows a hand pointer over the image so it reads as clickable.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Hand
    End Sub


    ''打手机号码
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        Dim lnSelDevice As Long = frmMain.AxUsbPhoneBoxCtrl1.GetCurrentSelDevice()

        ' Mirrors the home-phone handler but reads txtCusMobile; a blank or whitespace-only mobile
        ' number is refused.
        If Trim(Me.txtCusMobile.Text).Length < 1 Then
            MsgBox("手机号码为空,不能拨号", MsgBoxStyle.Information, "信息")
            Exit Sub
        End If

        ' Same device check as the home-phone dial: no running device, no call.
        If m_bDeviceRun <> True Then
            MsgBox("设备非正常插入不能拨打电话", MsgBoxStyle.Information, "信息")
            Exit Sub
        End If

        Try
            Dim telCode As String = Trim(Me.txtCusMobile.Text)
            ' As with the home phone, "N" stands in for the customer id when none is loaded.
            If Me.txtCusID.Text = "" Then
                Dim tellogid As String = frmMain.insertDbTellog(telCode, "N", 1)
                frmMain.insertItemtel(telCode, tellogid, "N", 1)
            Else
                Dim tellogid As String = frmMain.insertDbTellog(telCode, Me.txtCusID.Text, 1)
                frmMain.insertItemtel(telCode, tellogid, Me.txtCusID.Text, 1)
            End If

            ' Handsfree is cycled off and on before the mobile number is dialled.
            frmMain.AxUsbPhoneBoxCtrl1.HandFreeOff(lnSelDevice)
            frmMain.AxUsbPhoneBoxCtrl1.HandFreeOn(lnSelDevice)

            frmMain.AxUsbPhoneBoxCtrl1.DialNumber(lnSelDevice, telCode, telCode.Length)

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    Private Sub PictureBox2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox2.MouseLeave
        ' Restores the default pointer when leaving the mobile dial image.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
    End Sub

    Private Sub PictureBox2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox2.MouseMove
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Hand
    End Sub

#End Region '打电话


    Private Sub btnCusFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCusFind.Click

        ' Opens frmcusQ modally; this handler does nothing after it closes.
        Dim ofrm As New frmcusQ
        ofrm.ShowDialog()

    End Sub

#Region "通话记录备注"
    Private Sub DataGridViewTH_CellEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewTH.CellEnter
        ' Only the remark column gets the overlay; entering any other cell hides both the combo
        ' and the panel.
        If Me.DataGridViewTH.Columns(e.ColumnIndex).Name = "remark" Then
            '获取所点击单元格在屏幕中绝对位置 
            Dim rect As Drawing.Rectangle = Me.DataGridViewTH.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, False)
            ' GetCellDisplayRectangle is in grid coordinates; converting to screen and then back
            ' through the form's RectangleToClient gives form coordinates, so the overlay lines up
            ' however deeply the grid is nested.
            rect = Me.DataGridViewTH.RectangleToScreen(rect)
            '把绝对位置装换为窗体内的相对位置 
            Me.ComboBoxExTHRemark.Left = Me.RectangleToClient(rect).Left
            ' The combo is placed 26 pixels above the cell top, and the panel below is placed at
            ' the cell itself.
            Me.ComboBoxExTHRemark.Top = Me.RectangleToClient(rect).Top - 26
            Me.ComboBoxExTHRemark.Width = rect.Width
            ' A database null remark gives an empty string through ToString, so a blank remark
            ' opens an empty editor.
            Me.ComboBoxExTHRemark.Text = Me.DataGridViewTH.CurrentCell.Value.ToString
            Me.ComboBoxExTHRemark.Visible = True

            '自定义面板
            Me.PanelTHRemark.Location = Me.RectangleToClient(rect).Location
            Me.PanelTHRemark.Width = rect.Width
            ' The panel's text box starts with the cell's current remark.
            Me.TextBoxTHRemark.Text = Me.ComboBoxExTHRemark.Text
            Me.PanelTHRemark.Visible = True
        Else
            Me.ComboBoxExTHRemark.Visible = False
            Me.PanelTHRemark.Visible = False
        End If
    End Sub

    Private Sub DataGridViewTH_ColumnWidthChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles DataGridViewTH.ColumnWidthChanged
        ' A column resize moves the cells, so the overlay would no longer sit over the remark cell
        ' and is hidden.
        Me.ComboBoxExTHRemark.Visible = False
        Me.PanelTHRemark.Visible = False
    End Sub

    Private Sub TextBoxTHRemark_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxTHRemark.TextChanged
        ' Every keystroke is copied into the combo and the grid cell, but only into the local
        ' table; the database changes when the confirm button is clicked.
        Me.ComboBoxExTHRemark.Text = Me.TextBoxTHRemark.Text
        Me.DataGridViewTH.CurrentCell.Value = Me.TextBoxTHRemark.Text
    End Sub

    Private Sub ButtonEnterTHRemark_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEnterTHRemark.Click
        Try
            Dim updatestr As String = "update tellog " & " set remark=? where id=?"
            Dim objCmd As New OleDbCommand(updatestr, connDB)
            objCmd.Parameters.AddWithValue("@remark", Me.TextBoxTHRemark.Text)
            ' Cells(0) is the hidden id column, so the UPDATE targets the tellog row shown in the
            ' current grid row.
            objCmd.Parameters.AddWithValue("@id", Me.DataGridViewTH.CurrentRow.Cells(0).Value)
            objCmd.ExecuteNonQuery()
            ' The panel closes only after the UPDATE succeeds; on failure it stays open with the
            ' typed text.
            Me.PanelTHRemark.Visible = False
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

    Private Sub ButtonCloseTHRemark_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCloseTHRemark.Click
        ' Closing hides the panel but leaves the grid cell holding whatever was typed.
        Me.PanelTHRemark.Visible = False
    End Sub

    Private Sub ComboBoxExTHRemark_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxExTHRemark.Click

        ' Clicking the combo reopens the editing panel for the current remark cell.
        Me.PanelTHRemark.Visible = True

    End Sub

#End Region '通话记录备注
End Class
