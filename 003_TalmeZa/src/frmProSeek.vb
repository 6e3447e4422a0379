' Lists the product table in a grid, filters it by name or specification, and deletes rows. Adding
' and editing happen in frmProduct, which is opened after the shared flag is set to 0 for a new
' product or 1 for an edit. One adapter and dataset hold the current result, and each query is run
' again through DataGridViewBinding. The public sql field keeps the most recent query and is
' swapped around the report dialogs.
Imports System.Data.OleDb

Public Class frmProSeek
    Public daCPAll As New OleDbDataAdapter  '初始化
    ''' <summary>
    ''' The builder makes the DELETE that daCPAll.Update runs, based on the select command, so the
    ''' select must return the table's key column.
    ''' </summary>
    Dim cbCPAll As New OleDbCommandBuilder(daCPAll)
    Public dsCPAll As New DataSet  '初始化
    Public sql As String
    Private Sub frmProSeek_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ToolStripTextBox1.Text = ""
        sql = "select serial,name,spec,unit,p_sale,p_cost,remark from product  order by addtime asc"
        DataGridViewBinding(sql)
    End Sub
    ''' <summary>
    ''' Each call rebuilds the grid from scratch. Any failure, such as a column name missing from
    ''' the result, shows only a generic message.
    ''' </summary>
    Private Sub DataGridViewBinding(ByVal sql As String)
        Try
            '设置表头的datagridview
            DataGridViewProAll.Columns.Clear()
            Dim cmd As OleDbCommand
            cmd = New OleDbCommand(sql, connDB)
            ' Without this reset, Fill would add the new result to the rows of the previous query.
            dsCPAll.Reset() '清空原先dateset里的数据!
            daCPAll.SelectCommand = cmd
            daCPAll.Fill(dsCPAll, "product")
            DataGridViewProAll.DataSource = dsCPAll.Tables("product")
            '对标题进行重命名
            DataGridViewProAll.Columns("serial").HeaderText = "产品编码"
            DataGridViewProAll.Columns("serial").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGridViewProAll.Columns("name").HeaderText = "产品名称"
            DataGridViewProAll.Columns("spec").HeaderText = "规格"
            DataGridViewProAll.Columns("unit").HeaderText = "单位"
            DataGridViewProAll.Columns("unit").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGridViewProAll.Columns("unit").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGridViewProAll.Columns("p_sale").HeaderText = "销售价"
            DataGridViewProAll.Columns("p_sale").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            ' "c" formats the price as currency in the current culture. NullValue is shown instead
            ' of a blank when the price is DBNull.
            DataGridViewProAll.Columns("p_sale").DefaultCellStyle.Format = "c"
            DataGridViewProAll.Columns("p_sale").DefaultCellStyle.NullValue = "<请输入金额>"
            DataGridViewProAll.Columns("p_sale").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGridViewProAll.Columns("p_cost").HeaderText = "成本价"
            DataGridViewProAll.Columns("p_cost").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGridViewProAll.Columns("p_cost").DefaultCellStyle.Format = "c"
            DataGridViewProAll.Columns("p_cost").DefaultCellStyle.NullValue = "<请输入金额>"
            DataGridViewProAll.Columns("p_cost").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            ' Remark is still loaded so it stays in the row, but it is not shown in the grid.
            DataGridViewProAll.Columns("remark").Visible = False
            '显示datagridview
            DataGridViewProAll.Visible = True
            DataGridViewProAll.ReadOnly = True
            DataGridViewProAll.AllowUserToAddRows = False
            DataGridViewProAll.Focus() '使焦点即使定位在datagridview上，这样上下键控制可直接使用

        Catch ex As Exception

            MsgBox("绑定product出错")
        End Try
    End Sub
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        ' Single quotes are doubled so the typed text stays inside the literal. For example,
        ' O'Neil becomes '%O''Neil%'. Empty text gives '%%', which matches every row whose name or
        ' spec is not null.
        sql = "select serial,name,spec,unit,p_sale,p_cost,remark from product  where name like '%" & Replace(ToolStripTextBox1.Text, "'", "''") & "%' or  spec like '%" & Replace(ToolStripTextBox1.Text, "'", "''") & "%' order by addtime asc"
        DataGridViewBinding(sql)
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        '点工具条上的增加
        flag = 0 '标志为新增
        DataGridViewProAll.AllowUserToAddRows = True

        frmProduct.ShowDialog()
    End Sub

    Private Sub ToolStripButton4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        '点工具条上的编辑
        Try
            Dim n As Short
            ' With no current row, CurrentRow is Nothing and this line throws, so the catch shows
            ' the "no product to edit" message. n is not used after this.
            n = DataGridViewProAll.CurrentRow.Index
            '标志为更新
            flag = 1
            frmProduct.ShowDialog()
        Catch ex As Exception
            MsgBox("没有产品可供编辑", vbInformation, "提示")
        End Try
    End Sub

    Private Sub ToolStripButton1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        '删除记录

        If MsgBox("确实要删除此条记录吗?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "询问") = MsgBoxResult.Yes Then
            Try
                Dim mrow As DataRow

                ' The row is marked deleted in the dataset first, and Update then sends the
                ' DELETE. If there is no current row, the cast throws and the catch handles it.
                mrow = CType(DataGridViewProAll.CurrentRow.DataBoundItem, DataRowView).Row
                mrow.Delete()

                '更新数据
                daCPAll.Update(dsCPAll, "product")



            Catch ex As Exception
                MsgBox(ex.Message)
                ' Undoes the pending delete so the grid again matches the database after a failed
                ' update.
                dsCPAll.Tables("product").RejectChanges()
            End Try
        End If
    End Sub

    Private Sub DataGridViewProAll_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridViewProAll.DoubleClick
        '双击datagridview行
        Try
            Dim n As Short
            ' A double-click on an empty grid throws here, and the empty catch ignores it.
            n = DataGridViewProAll.CurrentRow.Index
            '标志为更新
            flag = 1
            frmProduct.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub 全部产品的报表ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 全部产品的报表ToolStripMenuItem.Click
        ' sql is put back afterwards, so the searched-products report still shows the search.
        Dim searched As String = sql
        sql = "select serial,name,spec,unit,p_sale,p_cost,remark from product  order by addtime asc"
        frmRPTProduct.ShowDialog()
        sql = searched
    End Sub

    Private Sub 查询的产品报表ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 查询的产品报表ToolStripMenuItem.Click
        ' Uses sql as it is now, either the last search or the full-list query set at load.
        frmRPTProduct.ShowDialog()
    End Sub
End Class
