' Lets a user create or edit an order for the customer shown on frmCus. It shares that form's
' dsOrder table, daOrder adapter, grids and text boxes, plus the module-level flag and connDB.
' Load fills the header fields and, for a new order, builds the next ID and saves a placeholder
' orders row. It then lists every product in a grid, ticking and filling those already in
' orderdetail. Two NumericUpDown spinners float over the discount and quantity cells and recompute
' each line amount. Saving rewrites the detail lines and the header row, then sets flag to 3 so
' that FormClosed keeps the row.
Imports System.Data.OleDb
Public Class frmOrder

    Private Sub frmOrder_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        '窗体关闭时，如果当前是新增订单录入时，点退出不保存，要删除所增加的空行
        If flag = 0 Then
            Dim dr As DataRow
            ' flag 0 means Load has already appended and saved a placeholder order row, so leaving
            ' without saving removes it again, with any lines a failed save wrote for it. This
            ' relies on that row still being the last one in the orders table.
            Dim cmd As New OleDbCommand("delete from orderdetail where orderid=?", connDB)
            cmd.Parameters.AddWithValue("?", id.Text)
            cmd.ExecuteNonQuery()
            ' Delete only marks the row; the Update call then sends the removal to the database
            ' through daOrder.
            dr = frmCus.dsOrder.Tables("orders").Rows(frmCus.dsOrder.Tables("orders").Rows.Count - 1)
            dr.Delete()
            frmCus.daOrder.Update(frmCus.dsOrder, "orders")
        End If
    End Sub

    ''' <summary>
    ''' Header fields come from one of two places: for a new order they are built from frmCus's text
    ''' boxes, and for an edit they are read from frmCus's current grid line. The product grid is
    ''' filled the same way in both cases, and any other flag value fills it without setting header
    ''' fields.
    ''' </summary>
    Private Sub frmOrder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim mydate As Date
        Dim strmon As String, strday As String, strSeq As String
        Dim oCmd As OleDbCommand

        ' Stored amounts are read as Int16 below; the quantity spinner takes them all, not only
        ' its default 0 to 100.
        NumericUpDown2.Maximum = Int16.MaxValue
        If flag = 0 Then
            Me.Text = "新增订单"
            oCmd = New OleDbCommand
            oCmd.Connection = connDB
            ' Takes the highest sequence after the date part of today's order IDs, as a number,
            ' and adds one. With no order today, MAX is Null, the scalar is DBNull, its text is
            ' empty, and the sequence starts at 001.
            oCmd.CommandText = "SELECT max(val(mid(orderid,8)))+ 1 FROM orders where datediff('d',autotime,now())=0 "
            Dim autoindex = oCmd.ExecuteScalar()
            ' Zero-pads the scalar's text to three digits, so 7 becomes "007" and 12 becomes
            ' "012". From 1000 up it is used as is, and the ID grows longer.
            Select Case Len(autoindex.ToString)
                Case 0
                    strSeq = "001"
                Case 1
                    strSeq = "00" & autoindex.ToString
                Case 2
                    strSeq = "0" & autoindex.ToString
                Case Else
                    strSeq = autoindex.ToString
            End Select

            mydate = System.DateTime.Now
            ' Pads the month and day to two digits, so month 3 gives "03" and 11 stays "11". "D",
            ' two year digits, the month and the day make seven characters, which is why the query
            ' above reads the sequence from character 8.
            If Len(mydate.Month.ToString) = 1 Then
                strmon = "0" & mydate.Month
            Else
                strmon = mydate.Month
            End If
            If Len(mydate.Day.ToString) = 1 Then
                strday = "0" & mydate.Day
            Else
                strday = mydate.Day
            End If
            id.Text = "D" & mydate.Year.ToString.Substring(2, 2) & strmon & strday & strSeq

            ' A new order starts with the contact details of the customer selected on frmCus.
            cusID.Text = frmCus.txtCusID.Text
            txtLinkman.Text = frmCus.txtCusName.Text
            txtPhone.Text = frmCus.txtCusPhone.Text
            txtMobile.Text = frmCus.txtCusMobile.Text
            txtAddress.Text = frmCus.txtCusAddress.Text
            txtPost.Text = frmCus.txtCusPost.Text

            ComboBoxState.Text = "预录入"
            txtRemark.Text = ""
            ' Keeps only the date part, with the time set to midnight.
            DateTimePicker1.Value = New Date(mydate.Year, mydate.Month, mydate.Day, 0, 0, 0, 0)
            '先打开一条记录
            Dim drw As DataRow
            ' The placeholder holds only the ID, customer, date text, state and an empty remark.
            ' Save later fills the rest into this same row, and FormClosed removes it if the user
            ' leaves without saving.
            drw = frmCus.dsOrder.Tables("orders").NewRow

            drw.Item("orderID") = id.Text
            drw.Item("cusid") = frmCus.txtCusID.Text
            drw.Item("addtime") = Format(Now, "yyyy-MM-dd")
            drw.Item("state") = ComboBoxState.Text
            drw.Item("remark") = ""

            frmCus.dsOrder.Tables("orders").Rows.Add(drw)
            frmCus.daOrder.Update(frmCus.dsOrder, "orders")

        ElseIf flag = 1 Then
            Me.Text = "编辑订单"
            Try
                ' Cells are read by position, so this depends on frmCus's grid column order. A
                ' Null or non-date in cell 7 throws here, and the fields after it stay empty.
                id.Text = frmCus.DataGridViewOrder.CurrentRow.Cells(0).Value

                ' & "" shows an empty (Null) field as empty text instead of failing the conversion.
                cusID.Text = frmCus.DataGridViewOrder.CurrentRow.Cells(1).Value & ""
                txtLinkman.Text = frmCus.DataGridViewOrder.CurrentRow.Cells(2).Value & ""
                txtPhone.Text = frmCus.DataGridViewOrder.CurrentRow.Cells(3).Value & ""
                txtMobile.Text = frmCus.DataGridViewOrder.CurrentRow.Cells(4).Value & ""
                txtAddress.Text = frmCus.DataGridViewOrder.CurrentRow.Cells(5).Value & ""
                txtPost.Text = frmCus.DataGridViewOrder.CurrentRow.Cells(6).Value & ""
                mydate = frmCus.DataGridViewOrder.CurrentRow.Cells(7).Value
                DateTimePicker1.Value = New Date(mydate.Year, mydate.Month, mydate.Day, 0, 0, 0, 0)

                ComboBoxState.Text = frmCus.DataGridViewOrder.CurrentRow.Cells(8).Value & ""
                txtRemark.Text = frmCus.DataGridViewOrder.CurrentRow.Cells(9).Value & ""
            Catch ex As Exception
                MsgBox(ex.ToString)

            End Try
        End If

        ' Removing the old columns lets a reload start fresh before the check-box column is
        ' inserted again.
        Me.DataGridViewOrderDetail.Columns.Clear()
        '当前订单产品记录
        Dim da As OleDbDataAdapter
        Dim ds As DataSet
        Dim oleComm As OleDbCommand
        Dim sSql As String

        da = New OleDbDataAdapter
        ds = New DataSet

        Try

            '全部产品列表
            sSql = "select serial,spec,unit,name,p_sale as price,1 as amount ,10.0 as discount ,p_sale as age  from product  order by serial asc"

            ' Every product comes back with the defaults amount 1 and discount 10.0, and age equal
            ' to the price. These match the line formula price*discount/10*amount: for a price of
            ' 20, 20*10/10*1 gives 20.
            oleComm = New OleDbCommand(sSql, connDB)
            da.SelectCommand = oleComm
            da.Fill(ds, "product")
            DataGridViewOrderDetail.DataSource = ds.Tables("product")
            With Me.DataGridViewOrderDetail
                Dim dgvc As DataGridViewColumn
                dgvc = New DataGridViewCheckBoxColumn()
                With TryCast(dgvc, DataGridViewCheckBoxColumn)
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
                    .FlatStyle = FlatStyle.Standard
                    .CellTemplate = New DataGridViewCheckBoxCell()
                    .CellTemplate.Style.BackColor = Color.Beige
                    .HeaderText = "选"
                End With
                ' The check-box column is inserted at index 0, which shifts the bound columns to
                ' serial 1, spec 2, unit 3, name 4, price 5, amount 6, discount 7 and age 8. The
                ' loop below and the save check rely on these indexes.
                .Columns.Insert(0, dgvc)
                .Columns(0).Width = 15
                .Columns("serial").HeaderText = "产品编号"
                .Columns("spec").Visible = False
                .Columns("unit").Visible = False
                .Columns("name").HeaderText = "产品名称"
                .Columns("price").HeaderText = "价格(元)"
                .Columns("price").DefaultCellStyle.Format = "c"
                .Columns("amount").HeaderText = "数量"
                .Columns("discount").HeaderText = "折扣率"
                .Columns("age").HeaderText = "金额(元)"
                .Columns("age").DefaultCellStyle.Format = "c"

            End With
            Me.DataGridViewOrderDetail.ReadOnly = False
            ' With no blank new-row line, every grid row is a product, so the save loops need no
            ' special case for the last row.
            Me.DataGridViewOrderDetail.AllowUserToAddRows = False
            Me.DataGridViewOrderDetail.Focus()


            '产品列表已有记录（编辑中）

            sSql = "select serial,name,price,amount ,discount,(price * discount/10* amount) as age  from orderdetail   where orderid= ?"
            Dim da1 As New OleDbDataAdapter
            Dim ds1 As New DataSet
            Dim oleComm1 As OleDbCommand

            oleComm1 = New OleDbCommand(sSql, connDB)
            oleComm1.Parameters.AddWithValue("?", id.Text)
            da1.SelectCommand = oleComm1
            ' In this result the columns are serial 0, name 1, price 2, amount 3, discount 4 and
            ' age 5. The loop below copies columns 2 to 5 into grid cells 5 to 8.
            da1.Fill(ds1, "orderdetail")

            '如果产品列表已有，则打勾
            Dim i As Short
            Dim j As Short
            ' Each product row is compared with each stored line by serial. A match ticks the row
            ' and replaces its defaults with the saved price, amount, discount and computed age.
            For i = 0 To DataGridViewOrderDetail.Rows.Count - 1
                For j = 0 To ds1.Tables("orderdetail").Rows.Count - 1
                    If DataGridViewOrderDetail.Rows(i).Cells(1).Value = ds1.Tables("orderdetail").Rows(j)(0).ToString Then

                        DataGridViewOrderDetail.Rows(i).Cells(0).Value = True
                        ' Values pass through ToString, so a Null becomes empty text and Convert
                        ' throws. The Catch below then stops the loop, and later products are left
                        ' unticked.
                        DataGridViewOrderDetail.Rows(i).Cells(5).Value = Convert.ToDouble(ds1.Tables("orderdetail").Rows(j)(2).ToString)
                        DataGridViewOrderDetail.Rows(i).Cells(6).Value = Convert.ToInt16(ds1.Tables("orderdetail").Rows(j)(3).ToString)
                        DataGridViewOrderDetail.Rows(i).Cells(7).Value = Convert.ToDecimal(ds1.Tables("orderdetail").Rows(j)(4).ToString)
                        DataGridViewOrderDetail.Rows(i).Cells(8).Value = Convert.ToDouble(ds1.Tables("orderdetail").Rows(j)(5).ToString)
                    End If
                Next
            Next

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Recomputes the line amount after the price, amount or discount is typed into a cell. The
    ''' discount is on a scale of ten, so a price of 50, amount 3 and discount 8 give 3*50*8/10 =
    ''' 120.
    ''' </summary>
    Private Sub DataGridViewOrderDetail_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewOrderDetail.CellEndEdit

        If DataGridViewOrderDetail.Columns(e.ColumnIndex).Name = "price" Or DataGridViewOrderDetail.Columns(e.ColumnIndex).Name = "amount" Or _
           DataGridViewOrderDetail.Columns(e.ColumnIndex).Name = "discount" Then
            Dim xprice As Double
            Dim xamount As Double
            Dim xdiscount As Decimal
            Dim xage As Double

            xprice = DataGridViewOrderDetail.Rows(e.RowIndex).Cells("price").Value
            xamount = DataGridViewOrderDetail.Rows(e.RowIndex).Cells("amount").Value
            xdiscount = Convert.ToDecimal(DataGridViewOrderDetail.Rows(e.RowIndex).Cells("discount").Value)


            xage = xamount * xprice * xdiscount / 10

            DataGridViewOrderDetail.Rows(e.RowIndex).Cells("age").Value = xage

        End If
    End Sub

    ''' <summary>
    ''' Moves a spinner over the cell being entered, matched by header text: NumericUpDown1 for the
    ''' discount and NumericUpDown2 for the quantity. Any other column hides both spinners. The cell
    ''' rectangle goes from grid coordinates to screen coordinates and then to this form's
    ''' coordinates.
    ''' </summary>
    Private Sub DataGridViewOrderDetail_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewOrderDetail.CellEnter

        If DataGridViewOrderDetail.Columns(e.ColumnIndex).HeaderText = "折扣率" Then
            Dim r As Rectangle
            r = DataGridViewOrderDetail.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, False)
            r = DataGridViewOrderDetail.RectangleToScreen(r)
            NumericUpDown1.Location = Me.RectangleToClient(r).Location
            NumericUpDown1.Size = r.Size
            ' When this value differs from the spinner's current one, setting it raises
            ' ValueChanged, which writes the value back to the cell and recomputes the amount.
            NumericUpDown1.Value = DataGridViewOrderDetail.CurrentCell.Value
            NumericUpDown1.Visible = True
        Else
            NumericUpDown1.Visible = False
        End If
        '数量
        If DataGridViewOrderDetail.Columns(e.ColumnIndex).HeaderText = "数量" Then
            Dim r1 As Rectangle
            r1 = DataGridViewOrderDetail.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, False)
            r1 = DataGridViewOrderDetail.RectangleToScreen(r1)
            NumericUpDown2.Location = Me.RectangleToClient(r1).Location
            NumericUpDown2.Size = r1.Size
            NumericUpDown2.Value = DataGridViewOrderDetail.CurrentCell.Value
            NumericUpDown2.Visible = True
        Else
            NumericUpDown2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' A spinner's position is worked out only when a cell is entered, so resizing a column hides
    ''' both spinners rather than leave them misplaced.
    ''' </summary>
    Private Sub DataGridViewOrderDetail_ColumnWidthChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles DataGridViewOrderDetail.ColumnWidthChanged
        NumericUpDown1.Visible = False
        NumericUpDown2.Visible = False
    End Sub

    ''' <summary>
    ''' Handling this event replaces the grid's own error dialog for any value it cannot parse or
    ''' format.
    ''' </summary>
    Private Sub DataGridViewOrderDetail_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridViewOrderDetail.DataError

        MsgBox("数据格式不正确", MsgBoxStyle.Critical, "提示")
    End Sub

    ''' <summary>
    ''' A save needs at least one ticked product. EditedFormattedValue also counts a check box that
    ''' was clicked but not yet committed to the cell.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        '保存订单

        '是否有选择产品记录，如果没有选择产品不保存
        Dim i As Int16
        Dim blnSelect As Boolean = False

        For i = 0 To Me.DataGridViewOrderDetail.Rows.Count - 1
            If CType(Me.DataGridViewOrderDetail.Rows(i).Cells(0).EditedFormattedValue, Boolean) = True Then
                blnSelect = True
                Exit For
            End If
        Next

        '有选择产品
        If blnSelect Then
            '删除原记录
            Dim ycmd As New OleDbCommand
            Dim ysql As String
            ' Old detail lines are deleted and the ticked ones reinserted, with no transaction
            ' around them. If an insert fails, it is shown and the other lines are still written;
            ' the header is then not updated and the form stays open, so saving again writes all
            ' lines anew.
            ysql = "delete from orderdetail where orderid=?"

            ycmd.Connection = connDB
            ycmd.CommandText = ysql
            ycmd.Parameters.AddWithValue("?", id.Text)
            ycmd.ExecuteNonQuery()
            Dim blnFailed As Boolean = False

            For i = 0 To Me.DataGridViewOrderDetail.Rows.Count - 1

                If CType(Me.DataGridViewOrderDetail.Rows(i).Cells(0).EditedFormattedValue, Boolean) = True Then
                    Try

                        Dim cmd As New OleDbCommand
                        Dim sql As String
                        cmd.Connection = connDB
                        '插入到orderdetail
                        sql = "insert into orderdetail(orderID,serial,name,spec,unit,price,discount,amount)  values(?, ?,?,?,?,?,?,?)"

                        cmd.CommandText = sql
                        cmd.Parameters.AddWithValue("?", id.Text)
                        cmd.Parameters.AddWithValue("?", Me.DataGridViewOrderDetail.Rows(i).Cells("serial").Value)
                        cmd.Parameters.AddWithValue("?", Me.DataGridViewOrderDetail.Rows(i).Cells("name").Value)
                        cmd.Parameters.AddWithValue("?", Me.DataGridViewOrderDetail.Rows(i).Cells("spec").Value)
                        cmd.Parameters.AddWithValue("?", Me.DataGridViewOrderDetail.Rows(i).Cells("unit").Value)
                        cmd.Parameters.AddWithValue("?", Me.DataGridViewOrderDetail.Rows(i).Cells("price").Value)
                        cmd.Parameters.AddWithValue("?", Me.DataGridViewOrderDetail.Rows(i).Cells("discount").Value)
                        cmd.Parameters.AddWithValue("?", Me.DataGridViewOrderDetail.Rows(i).Cells("amount").Value)
                        cmd.ExecuteNonQuery()

                    Catch ex As Exception
                        MsgBox(ex.ToString)
                        blnFailed = True
                    End Try

                End If

            Next
            ' After a failed insert the header is left as it is and flag is unchanged, so closing
            ' now would still remove a new order's placeholder row.
            If blnFailed Then Exit Sub
            Try
                ' With flag 0 the target is the placeholder row added in Load, and Update changes
                ' that row in the database rather than adding a new one.
                If flag = 0 Then
                    Dim dr As DataRow
                    dr = frmCus.dsOrder.Tables("orders").Rows(frmCus.dsOrder.Tables("orders").Rows.Count - 1)
                    dr.Item("cusid") = frmCus.txtCusID.Text
                    dr.Item("orderID") = id.Text
                    dr.Item("addtime") = Format(DateTimePicker1.Value, "yyyy-MM-dd")
                    dr.Item("state") = ComboBoxState.Text
                    dr.Item("linkman") = txtLinkman.Text
                    dr.Item("telphone") = txtPhone.Text
                    dr.Item("mobile") = txtMobile.Text
                    dr.Item("address") = txtAddress.Text
                    dr.Item("postcode") = txtPost.Text
                    dr.Item("remark") = txtRemark.Text
                    frmCus.daOrder.Update(frmCus.dsOrder, "orders")

                Else
                    If flag = 1 Then
                        Dim dr As DataRow
                        ' The row behind the grid's current line, from which Load read the order;
                        ' a sorted grid shows the table rows in another order.
                        dr = CType(frmCus.DataGridViewOrder.CurrentRow.DataBoundItem, DataRowView).Row
                        ' BeginEdit and EndEdit apply the field changes to the row as one edit
                        ' before Update writes them.
                        dr.BeginEdit()
                        dr.Item("cusid") = frmCus.txtCusID.Text
                        dr.Item("orderID") = id.Text
                        dr.Item("addtime") = Format(DateTimePicker1.Value, "yyyy-MM-dd")
                        dr.Item("state") = ComboBoxState.Text
                        dr.Item("linkman") = txtLinkman.Text
                        dr.Item("telphone") = txtPhone.Text
                        dr.Item("mobile") = txtMobile.Text
                        dr.Item("address") = txtAddress.Text
                        dr.Item("postcode") = txtPost.Text
                        dr.Item("remark") = txtRemark.Text
                        dr.EndEdit()
                        frmCus.daOrder.Update(frmCus.dsOrder, "orders")

                    End If
                End If
                ' Any value other than 0 makes FormClosed keep the order row. Close then raises
                ' FormClosed at once.
                flag = 3  '保存订单后关闭窗体

                Me.Close()
            Catch ex As Exception
                MsgBox(ex.ToString)
                ' Rolls back every pending change in the orders table, including the placeholder's
                ' new field values. The detail lines inserted above stay in the database.
                frmCus.dsOrder.Tables("orders").RejectChanges()
            End Try

        Else
            MsgBox("请选定产品", MsgBoxStyle.Information, "提示")
        End If

    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click

        ' Closing with flag still 0 makes FormClosed delete the placeholder order and its lines.
        Me.Close()
    End Sub

    '折扣率
    Private Sub NumericUpDown1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        ' Writes into CurrentCell, which is the discount cell while this spinner is shown. It then
        ' recomputes age with the same formula as CellEndEdit.
        DataGridViewOrderDetail.CurrentCell.Value = NumericUpDown1.Value

        Dim xprice As Double
        Dim xamount As Double
        Dim xdiscount As Decimal
        Dim xage As Double

        xprice = DataGridViewOrderDetail.CurrentRow.Cells("price").Value
        xamount = DataGridViewOrderDetail.CurrentRow.Cells("amount").Value
        xdiscount = DataGridViewOrderDetail.CurrentRow.Cells("discount").Value


        xage = xamount * xprice * xdiscount / 10

        DataGridViewOrderDetail.CurrentRow.Cells("age").Value = xage

    End Sub
    '数量
    Private Sub NumericUpDown2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown2.ValueChanged
        ' The new quantity is written to the cell first, so the amount read below is already the
        ' new value.
        DataGridViewOrderDetail.CurrentCell.Value = NumericUpDown2.Value
        '计算金额
        Dim xprice As Double
        Dim xamount As Double
        Dim xdiscount As Decimal
        Dim xage As Double

        xprice = DataGridViewOrderDetail.CurrentRow.Cells("price").Value
        xamount = DataGridViewOrderDetail.CurrentRow.Cells("amount").Value
        xdiscount = DataGridViewOrderDetail.CurrentRow.Cells("discount").Value


        xage = xamount * xprice * xdiscount / 10

        DataGridViewOrderDetail.CurrentRow.Cells("age").Value = xage
    End Sub

End Class
