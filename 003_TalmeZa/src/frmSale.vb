' Edits the sale order selected in frmSaleSeek. Load copies the order's header fields from that
' form's current grid row. It lists every product with a tick box and default price, quantity 1
' and discount 10, then fills in the saved values of products already on the order. Two spinners
' are laid over the discount and quantity cells when those cells are entered; the spinners and
' ordinary cell edits recompute the line amount as price × quantity × discount ÷ 10. Saving
' rewrites the order's detail lines from the ticked rows, then writes the header into whichever
' row of frmSaleSeek's grid is current, so that must still be the row Load read.
Imports System.Data.OleDb
Public Class frmSale


    Private Sub frmSale_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "编辑订单"
        ' Stored amounts are read as Int16 below; the quantity spinner takes them all, not only
        ' its default 0 to 100.
        NumericUpDown2.Maximum = Int16.MaxValue
        
        Try
            '载入定单草稿
            id.Text = frmSaleSeek.DataGridViewOrder.CurrentRow.Cells(0).Value
            ' Cells 0 to 9 of the order grid are read by position as id, customer id, contact,
            ' phone, mobile, address, postcode, add time, state and remark. Reordering that grid's
            ' columns breaks this mapping.
            ' & "" shows an empty (Null) field as empty text instead of failing the conversion.
            cusID.Text = frmSaleSeek.DataGridViewOrder.CurrentRow.Cells(1).Value & ""
            txtLinkman.Text = frmSaleSeek.DataGridViewOrder.CurrentRow.Cells(2).Value & ""
            txtPhone.Text = frmSaleSeek.DataGridViewOrder.CurrentRow.Cells(3).Value & ""
            txtMobile.Text = frmSaleSeek.DataGridViewOrder.CurrentRow.Cells(4).Value & ""
            txtAddress.Text = frmSaleSeek.DataGridViewOrder.CurrentRow.Cells(5).Value & ""
            txtPost.Text = frmSaleSeek.DataGridViewOrder.CurrentRow.Cells(6).Value & ""
            Dim addTime As Date = frmSaleSeek.DataGridViewOrder.CurrentRow.Cells(7).Value
            ' Keeps only the date part, so the picker shows midnight of the stored day; saving
            ' later writes only the date as yyyy-MM-dd text.
            DateTimePicker1.Value = New System.DateTime(addTime.Year, addTime.Month, addTime.Day, 0, 0, 0, 0)
            ComboBoxState.Text = frmSaleSeek.DataGridViewOrder.CurrentRow.Cells(8).Value & ""
            txtRemark.Text = frmSaleSeek.DataGridViewOrder.CurrentRow.Cells(9).Value & ""
            ' Removes earlier columns so the grid's columns come only from the product query plus
            ' the tick column inserted below; the positional cell indices used later depend on
            ' that.
            DataGridViewOrderDetail.Columns.Clear()


            Dim query As String
            Dim daproduct As New OleDbDataAdapter
            Dim dsproduct As New DataSet
            ' Every product becomes a row with defaults: the sale price, quantity 1 and discount
            ' 10, where 10 means full price because the amount is divided by 10. The amount equals
            ' the price, which is what price × 1 × 10 ÷ 10 gives.
            query = "select serial,spec,unit,name,p_sale as price,1 as amount ,10.0 as discount ,p_sale as age  from product  order by serial asc"
            Dim cmdGetProduct = New OleDbCommand(query, modMain.connDB)
            daproduct.SelectCommand = cmdGetProduct
            daproduct.Fill(dsproduct, "product")
            DataGridViewOrderDetail.DataSource = dsproduct.Tables("product")

            With Me.DataGridViewOrderDetail
                
                Dim check = New DataGridViewCheckBoxColumn
                With check
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
                    .FlatStyle = FlatStyle.Standard
                    .CellTemplate = New DataGridViewCheckBoxCell
                    .CellTemplate.Style.BackColor = Color.Beige
                    .HeaderText = "选"
                End With
                ' Inserting at position 0 shifts the data columns by one, so the cells are 0 tick,
                ' 1 serial, 2 spec, 3 unit, 4 name, 5 price, 6 amount, 7 discount and 8 age; the
                ' detail loop below relies on these positions.
                .Columns.Insert(0, check)
                .Columns(0).Width = 15
                .Columns("serial").HeaderText = "产品编号"
                ' Spec and unit stay in the grid though hidden, because saving copies them into
                ' each detail line.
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
            ' Left editable so ticks, prices and the spinner-backed cells can change; with no
            ' new-row line, only listed products can be ticked and saved.
            DataGridViewOrderDetail.ReadOnly = False

            DataGridViewOrderDetail.AllowUserToAddRows = False
            DataGridViewOrderDetail.Focus()

            '载入定单详情

            query = "select serial,name,price,amount ,discount,(price * discount/10* amount) as age  from orderdetail   where orderid= ?"

            ' The detail query returns serial, name, price, amount, discount and line amount at
            ' positions 0 to 5; e.g. price 20, discount 8.5 and amount 3 give 20 × 8.5 ÷ 10 × 3 =
            ' 51.
            Dim daDetail = New OleDbDataAdapter()
            Dim dsDetail As New DataSet

            Dim cmdGetDetail = New OleDbCommand(query, modMain.connDB)
            ' OleDb binds ? placeholders by position, not by name, so this single value fills the
            ' orderid condition.
            cmdGetDetail.Parameters.AddWithValue("orderid", id.Text)
            daDetail.SelectCommand = cmdGetDetail
            daDetail.Fill(dsDetail, "orderdetail")
            Dim i, j As Int16
            ' Each product row whose serial (cell 1) equals a detail line's serial as text is
            ' ticked. Its default price, quantity, discount and amount (cells 5 to 8) are then
            ' overwritten with the saved values. Products not on the order keep their defaults and
            ' stay unticked.
            For i = 0 To Me.DataGridViewOrderDetail.Rows.Count - 1
                For j = 0 To dsDetail.Tables("orderdetail").Rows.Count - 1
                    If Me.DataGridViewOrderDetail.Rows(i).Cells(1).Value = dsDetail.Tables("orderdetail").Rows(j)(0).ToString Then
                        Me.DataGridViewOrderDetail.Rows(i).Cells(0).Value = True
                        Me.DataGridViewOrderDetail.Rows(i).Cells(5).Value = Convert.ToDouble(dsDetail.Tables("orderdetail").Rows(j)(2).ToString)
                        Me.DataGridViewOrderDetail.Rows(i).Cells(6).Value = Convert.ToInt16(dsDetail.Tables("orderdetail").Rows(j)(3).ToString)
                        Me.DataGridViewOrderDetail.Rows(i).Cells(7).Value = Convert.ToDecimal(dsDetail.Tables("orderdetail").Rows(j)(4).ToString)
                        Me.DataGridViewOrderDetail.Rows(i).Cells(8).Value = Convert.ToDouble(dsDetail.Tables("orderdetail").Rows(j)(5).ToString)
                    End If
                Next

            Next

        Catch ee As Exception

            ' Any failure above, such as no current row on the order grid or a failed query, is
            ' shown as the full exception text, and the form stays open with whatever was filled
            ' in so far.
            MsgBox(ee.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' Recomputes a row's amount after its price, quantity or discount is typed; e.g. quantity 2,
    ''' price 50 and discount 9 give 2 × 50 × 9 ÷ 10 = 90. Edits in other columns, such as the tick,
    ''' leave the amount as it is.
    ''' </summary>
    Private Sub DataGridViewOrderDetail_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewOrderDetail.CellEndEdit
        If Me.DataGridViewOrderDetail.Columns(e.ColumnIndex).Name = "price" Or Me.DataGridViewOrderDetail.Columns(e.ColumnIndex).Name = "amount" Or Me.DataGridViewOrderDetail.Columns(e.ColumnIndex).Name = "discount" Then
            Dim price As Double = CDbl(Me.DataGridViewOrderDetail.Rows(e.RowIndex).Cells("price").Value)
            Dim amount As Double = CDbl(Me.DataGridViewOrderDetail.Rows(e.RowIndex).Cells("amount").Value)
            Dim discount As Double = CDbl(Me.DataGridViewOrderDetail.Rows(e.RowIndex).Cells("discount").Value)
            Dim age As Double = amount * price * discount / 10
            Me.DataGridViewOrderDetail.Rows(e.RowIndex).Cells("age").Value = age
        End If

    End Sub

    ''' <summary>
    ''' Columns are recognised by header text, so renaming the 折扣率 or 数量 header in Load stops the
    ''' matching spinner from appearing.
    ''' </summary>
    Private Sub DataGridViewOrderDetail_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewOrderDetail.CellEnter
        If Me.DataGridViewOrderDetail.Columns(e.ColumnIndex).HeaderText = "折扣率" Then
            Dim r As Rectangle
            r = DataGridViewOrderDetail.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, False)
            ' 获取单元格(NumUpDownColumn, rowIndex)的显示区矩形
            r = DataGridViewOrderDetail.RectangleToScreen(r)
            ' 转换为屏幕坐标
            NumericUpDown1.Location = Me.RectangleToClient(r).Location
            NumericUpDown1.Size = r.Size
            ' Setting Value raises ValueChanged, which writes the value back into the cell and
            ' recomputes the amount; a cell value outside the spinner's Minimum to Maximum makes
            ' this assignment throw.
            NumericUpDown1.Value = CType(Me.DataGridViewOrderDetail.CurrentCell.Value, Decimal)
            NumericUpDown1.Visible = True
            ' 设置位置、大小及初始值为单元格的值，并显示出来
        Else
            NumericUpDown1.Visible = False
            ' 如果不是则隐藏(移到别的格子了)
        End If

        ' Tested separately from the discount check, so entering any cell hides whichever spinner
        ' does not belong to it.
        If Me.DataGridViewOrderDetail.Columns(e.ColumnIndex).HeaderText = "数量" Then
            Dim r As Rectangle
            r = DataGridViewOrderDetail.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, False)
            ' 获取单元格(NumUpDownColumn, rowIndex)的显示区矩形
            r = DataGridViewOrderDetail.RectangleToScreen(r)
            ' 转换为屏幕坐标
            NumericUpDown2.Location = Me.RectangleToClient(r).Location
            ' The quantity spinner takes whole numbers from 0 to Int16.MaxValue (set in Load).
            NumericUpDown2.Size = r.Size
            ' As with the discount spinner, a stored quantity outside this spinner's range cannot
            ' be assigned here.
            NumericUpDown2.Value = CType(Me.DataGridViewOrderDetail.CurrentCell.Value, Decimal)
            NumericUpDown2.Visible = True
            ' 设置位置、大小及初始值为单元格的值，并显示出来
        Else
            NumericUpDown2.Visible = False
            ' 如果不是则隐藏(移到别的格子了)
        End If
    End Sub


    ''' <summary>
    ''' Resizing a column moves the cells, so both spinners are hidden rather than left over the
    ''' wrong place; the next CellEnter places the right one again.
    ''' </summary>
    Private Sub DataGridViewOrderDetail_ColumnWidthChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles DataGridViewOrderDetail.ColumnWidthChanged
        NumericUpDown1.Visible = False

        NumericUpDown2.Visible = False

    End Sub


    ''' <summary>
    ''' Replaces the grid's own error dialog for values that do not fit a column, e.g. text typed
    ''' into the price cell.
    ''' </summary>
    Private Sub DataGridViewOrderDetail_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridViewOrderDetail.DataError
        MsgBox("数据格式不正确", vbCritical, "提示")
        Exit Sub
    End Sub

    ''' <summary>
    ''' Saves the order: at least one product must be ticked; then the detail lines are rewritten,
    ''' then the header is written.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Dim haschecked As Boolean = False

        For i As Int16 = 0 To Me.DataGridViewOrderDetail.Rows.Count - 1
            ' EditedFormattedValue includes a tick still being edited in the current cell, which
            ' Value would not show until that edit is committed.
            If CBool(Me.DataGridViewOrderDetail.Rows(i).Cells(0).EditedFormattedValue) = True Then
                haschecked = True
                Exit For
            End If
        Next
        If haschecked = False Then
            MsgBox("请选定产品", MsgBoxStyle.Information, "提示")
            Exit Sub
        End If

        '删除未提交的定单明细
        Dim delCmd As OleDbCommand
        delCmd = New OleDbCommand
        delCmd.Connection = modMain.connDB
        delCmd.CommandText = "delete from orderdetail where orderid=?"
        delCmd.Parameters.AddWithValue("orderid", Me.id.Text)
        ' All lines of the order are deleted and only the ticked ones are inserted again. If an
        ' insert fails, it is shown and the other lines are still written; the header is then not
        ' saved and the form stays open, so saving again writes all lines anew.
        delCmd.ExecuteNonQuery()
        '提交定单明细
        Dim failed As Boolean = False
        For i As Int16 = 0 To Me.DataGridViewOrderDetail.Rows.Count - 1
            '只存储选中的产品
            If CBool(Me.DataGridViewOrderDetail.Rows(i).Cells(0).EditedFormattedValue) = True Then
                Dim strCmd As String
                Dim sqlcmd As OleDbCommand
                Try
                    sqlcmd = New OleDbCommand
                    sqlcmd.Connection = modMain.connDB

                    '往明细表中写数据
                    strCmd = "insert into orderdetail(orderID,serial,name,spec,unit,price,discount,amount) " & " values(?,?,?,?,?,?,?,?)"
                    sqlcmd.CommandText = strCmd
                    ' Parameters fill the eight ? marks by position, so their order must match the
                    ' column list above; each value is passed as text.
                    sqlcmd.Parameters.AddWithValue("orderID", Me.id.Text)
                    sqlcmd.Parameters.AddWithValue("serial", Me.DataGridViewOrderDetail.Rows(i).Cells("serial").Value & "")
                    sqlcmd.Parameters.AddWithValue("name", Me.DataGridViewOrderDetail.Rows(i).Cells("name").Value & "")
                    sqlcmd.Parameters.AddWithValue("spec", Me.DataGridViewOrderDetail.Rows(i).Cells("spec").Value & "")
                    sqlcmd.Parameters.AddWithValue("unit", Me.DataGridViewOrderDetail.Rows(i).Cells("unit").Value & "")
                    sqlcmd.Parameters.AddWithValue("price", Me.DataGridViewOrderDetail.Rows(i).Cells("price").Value & "")
                    sqlcmd.Parameters.AddWithValue("discount", Me.DataGridViewOrderDetail.Rows(i).Cells("discount").Value & "")
                    sqlcmd.Parameters.AddWithValue("amount", Me.DataGridViewOrderDetail.Rows(i).Cells("amount").Value & "")
                    sqlcmd.ExecuteNonQuery()
                Catch ee As Exception
                    MsgBox(ee.ToString)
                    failed = True
                End Try
            End If
        Next
        If failed Then Exit Sub


        Try
            Dim row As DataRow

            ' The row behind the grid's current line, from which Load read the order; a sorted grid
            ' shows the table rows in another order.
            row = CType(frmSaleSeek.DataGridViewOrder.CurrentRow.DataBoundItem, DataRowView).Row
            row.BeginEdit()
            row.Item("cusid") = Me.cusID.Text
            row.Item("orderID") = Me.id.Text
            ' The date goes into the row as yyyy-MM-dd text, and the row's column type converts it
            ' on assignment.
            row.Item("addtime") = Format(Me.DateTimePicker1.Value, "yyyy-MM-dd")
            row.Item("state") = Me.ComboBoxState.Text

            row.Item("linkman") = Me.txtLinkman.Text
            row.Item("telphone") = Me.txtPhone.Text
            row.Item("mobile") = Me.txtMobile.Text
            row.Item("address") = Me.txtAddress.Text
            row.Item("postcode") = Me.txtPost.Text
            row.Item("remark") = Me.txtRemark.Text
            ' EndEdit commits the field changes together and marks the row as modified for the
            ' adapter update below.
            row.EndEdit()

        
            ' Writes the changed rows of the orders table through frmSaleSeek's adapter; the form
            ' closes only if this succeeds.
            frmSaleSeek.daOrder.Update(frmSaleSeek.dsOrder, "orders")
            Me.Close()
        Catch ee As Exception
            MsgBox(ee.ToString)
            ' RejectChanges reverts every pending change in the orders table, not only this row,
            ' so the list shows the stored values again; the detail lines written above stay as
            ' saved.
            frmSaleSeek.dsOrder.Tables("orders").RejectChanges()

        End Try
    End Sub

    ''' <summary>
    ''' Closes without saving; this form writes nothing to the database until the save button is
    ''' used.
    ''' </summary>
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Copies the spinner value into the current cell, which CellEnter placed it over, then
    ''' recomputes that row's amount; e.g. discount 7.5, price 40 and quantity 2 give 2 × 40 × 7.5 ÷
    ''' 10 = 60. It also runs when CellEnter sets the spinner's starting value.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        Me.DataGridViewOrderDetail.CurrentCell.Value = NumericUpDown1.Value
        Dim price As Double = CDbl(Me.DataGridViewOrderDetail.CurrentRow.Cells("price").Value)
        Dim amount As Double = CDbl(Me.DataGridViewOrderDetail.CurrentRow.Cells("amount").Value)
        Dim discount As Decimal = CDec(Me.DataGridViewOrderDetail.CurrentRow.Cells("discount").Value)
        Me.DataGridViewOrderDetail.CurrentRow.Cells("age").Value = amount * price * Convert.ToDouble(discount) / 10
    End Sub


    ''' <summary>
    ''' Works like the discount spinner, for the quantity cell; quantity 3 at price 12 with discount
    ''' 10 gives 36.
    ''' </summary>
    Private Sub NumericUpDown2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown2.ValueChanged
        Me.DataGridViewOrderDetail.CurrentCell.Value = NumericUpDown2.Value
        Dim price As Double = CDbl(Me.DataGridViewOrderDetail.CurrentRow.Cells("price").Value)
        Dim amount As Double = CDbl(Me.DataGridViewOrderDetail.CurrentRow.Cells("amount").Value)
        Dim discount As Decimal = CDec(Me.DataGridViewOrderDetail.CurrentRow.Cells("discount").Value)
        Me.DataGridViewOrderDetail.CurrentRow.Cells("age").Value = amount * price * Convert.ToDouble(discount) / 10
    End Sub

End Class
