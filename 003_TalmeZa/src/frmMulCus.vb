' Lists the customers whose phone or mobile number contains the caller number held by frmMain, so
' a logged call can be tied to one of them. Load fills the grid and copies the call-log id into
' txtTellogID. Moving the grid selection opens frmCus inside frmMain and jumps to the selected
' customer. Clicking Button1 writes that customer's id into the call-log row and closes the form.
Imports System.Data.OleDb

Public Class frmMulCus

    Private Sub frmMulCus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.DataGridView1.Columns.Clear()
        Dim da As New OleDbDataAdapter
        Dim dst As New DataSet
        Dim str, strTelcode As String
        strTelcode = frmMain.strTelcode
        Me.txtTellogID.Text = frmMain.strTelcodeLogID
        str = "select id,name from customer  " & _
         "where phone like ? or mobile  like ?"
        Dim cmd As New OleDbCommand(str, connDB)
        ' OLE DB parameters are positional, so the two markers are filled in order, phone first
        ' and then mobile. Both get the same pattern, for example "1234" becomes "%1234%", which
        ' matches any number containing those digits.
        cmd.Parameters.AddWithValue("?", "%" & strTelcode & "%")
        cmd.Parameters.AddWithValue("?", "%" & strTelcode & "%")
        da.SelectCommand = cmd
        da.Fill(dst, "cus")

        Me.DataGridView1.DataSource = dst.Tables("cus")

        Me.DataGridView1.Columns.Item("id").HeaderText = "编号"
        Me.DataGridView1.Columns.Item("name").HeaderText = "姓名"
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try


            Dim str As String = "update tellog set cusid=? where  id=?"
            Dim cmd As New OleDbCommand(str, connDB)
            ' Cells(0) is the bound id column; the concatenation turns the cell value into a
            ' string.
            cmd.Parameters.AddWithValue("?", DataGridView1.CurrentRow.Cells(0).Value & "")
            ' An empty log id makes CLng throw, as does no current row above; the error is shown
            ' and the form stays open, the call not yet tied to a customer.
            cmd.Parameters.AddWithValue("?", CLng(Me.txtTellogID.Text))
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
        Me.Close()
    End Sub

    Private Sub DataGridView1_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        Try
            With frmCus
                .WindowState = FormWindowState.Maximized
                .MdiParent = frmMain
                .Show()
                .Activate()
                ' This can also fire while the grid is being bound on load, so frmCus may open at
                ' once. Failures such as there being no current row are swallowed silently.
                .seekCusbyID(DataGridView1().CurrentRow.Cells(0).Value)
            End With

        Catch ex As Exception

        End Try
       
    End Sub

End Class
