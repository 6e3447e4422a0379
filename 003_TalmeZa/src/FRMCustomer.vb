Imports System.Data.OleDb

Public Class frmCustomer
    Private Sub frmCustomer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Needs a current row in the search grid, whose first cell holds the customer id. This
        ' runs before the Try, so its errors are not caught.
        Dim strCID As String = frmCusSeek.DataGridView1.CurrentRow.Cells(0).Value
        Try
            Dim myCmd As New OleDbCommand
            myCmd.Connection = connDB
            myCmd.CommandText = "select id,name,clevel,birthday,sex,zengjian,zengjianID,phone,fax,mobile,qq,msn,email,company,headship,address,web,city,post,love,remark from customer where id=?"
            ' OleDb binds parameters by position, so the name is ignored.
            myCmd.Parameters.AddWithValue("?", strCID)
            Dim myDataReader As OleDbDataReader = myCmd.ExecuteReader
            If myDataReader.Read Then
                ' Column 0 is id, so lblNN shows column NN of the select list; reordering that
                ' list shifts every label.
                lbl01.Text = myDataReader.Item(1)
                lbl02.Text = myDataReader.Item(2)
                ' A null or non-date birthday throws here, and the Catch reports it.
                lbl03.Text = myDataReader.GetDateTime(3).ToString
                lbl04.Text = myDataReader.Item(4)
                lbl05.Text = myDataReader.Item(5)
                lbl06.Text = myDataReader.Item(6)
                lbl07.Text = myDataReader.Item(7)
                lbl08.Text = myDataReader.Item(8)
                lbl09.Text = myDataReader.Item(9)
                lbl10.Text = myDataReader.Item(10)
                lbl11.Text = myDataReader.Item(11)
                lbl12.Text = myDataReader.Item(12)
                lbl13.Text = myDataReader.Item(13)
                lbl14.Text = myDataReader.Item(14)
                lbl15.Text = myDataReader.Item(15)
                lbl16.Text = myDataReader.Item(16)
                lbl17.Text = myDataReader.Item(17)
                lbl18.Text = myDataReader.Item(18)
                lbl19.Text = myDataReader.Item(19)
                lbl20.Text = myDataReader.Item(20)
            Else
                MsgBox("非法错误")
            End If
            myDataReader.Close()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
