Imports System.Data.OleDb
Public Class frmProduct

    Private Sub frmProduct_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        frmProSeek.DataGridViewProAll.AllowUserToAddRows = False
    End Sub

    Private Sub frmProduct_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        txtSerial.Text = ""
        txtName.Text = ""
        txtSpec.Text = ""
        txtUnit.Text = ""
        txtSale.Text = ""
        txtCost.Text = ""
        txtRemark.Text = ""
        ' The serial is the key that order lines refer to, so it is typed only for a new product.
        txtSerial.ReadOnly = (flag = 1)
        If flag = 1 Then
            Try
                With curRow()
                    txtSerial.Text = .Item("serial").ToString
                    txtName.Text = .Item("name").ToString
                    txtSpec.Text = .Item("spec").ToString
                    txtUnit.Text = .Item("unit").ToString
                    txtSale.Text = .Item("p_sale").ToString
                    txtCost.Text = .Item("p_cost").ToString
                    txtRemark.Text = .Item("remark").ToString
                End With
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The product row behind frmProSeek's current grid line (DataBoundItem follows the grid's
    ''' sort order, where the line's index would not).
    ''' </summary>
    Private Function curRow() As DataRow
        Return CType(frmProSeek.DataGridViewProAll.CurrentRow.DataBoundItem, DataRowView).Row
    End Function

    ' An empty price is stored as Null, which frmProSeek shows as <请输入金额>.
    Private Function price(ByVal s As String) As Object
        If Trim(s) = "" Then Return DBNull.Value
        Return CDbl(s)
    End Function

    Private Sub ButtonXsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonXsave.Click
        If Trim(txtSerial.Text) = "" Then
            MsgBox("请输入产品编码！", MsgBoxStyle.Exclamation, "错误提示")
            Exit Sub
        End If
        If (Trim(txtSale.Text) <> "" And Not IsNumeric(txtSale.Text)) Or (Trim(txtCost.Text) <> "" And Not IsNumeric(txtCost.Text)) Then
            MsgBox("价格必须是数字！", MsgBoxStyle.Exclamation, "错误提示")
            Exit Sub
        End If
        Try
            Dim dr As DataRow
            If flag = 1 Then
                dr = curRow()
                dr.BeginEdit()
            Else
                ' Checked against the table, not the grid, which may hold only a search's rows.
                Dim cmd As New OleDbCommand("select count(*) from product where serial=?", connDB)
                cmd.Parameters.AddWithValue("?", Trim(txtSerial.Text))
                If CInt(cmd.ExecuteScalar) > 0 Then
                    MsgBox("产品编码已存在！", MsgBoxStyle.Exclamation, "错误提示")
                    Exit Sub
                End If
                dr = frmProSeek.dsCPAll.Tables("product").NewRow
                dr.Item("serial") = Trim(txtSerial.Text)
            End If
            dr.Item("name") = txtName.Text
            dr.Item("spec") = txtSpec.Text
            dr.Item("unit") = txtUnit.Text
            dr.Item("p_sale") = price(txtSale.Text)
            dr.Item("p_cost") = price(txtCost.Text)
            dr.Item("remark") = txtRemark.Text
            If flag = 1 Then
                dr.EndEdit()
            Else
                frmProSeek.dsCPAll.Tables("product").Rows.Add(dr)
            End If
            frmProSeek.daCPAll.Update(frmProSeek.dsCPAll, "product")
            Me.Close()
        Catch ex As Exception
            ' A failed save leaves the grid as the database has it.
            frmProSeek.dsCPAll.Tables("product").RejectChanges()
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ButtonXexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonXexit.Click
        Me.Close()
    End Sub
End Class
