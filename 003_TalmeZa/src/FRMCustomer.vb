' Shows one customer's details, read from the shared connection connDB. The id comes from the
' current row of frmCusSeek's grid, and twenty labels are filled by column position. Button1
' closes the form.
Imports System.Data.OleDb

Public Class frmCustomer
    Private Sub frmCustomer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' frmCusSeek must have a current row when this form loads, because this line runs outside
        ' the Try.
        Dim strCID As String = frmCusSeek.DataGridView1.CurrentRow.Cells(0).Value
        Dim myDataReader As OleDbDataReader = Nothing
        Try
            Dim myCmd As New OleDbCommand
            myCmd.Connection = connDB
            ' OleDb binds ? placeholders by position. The column order here fixes the indices used
            ' below: columns 1 to 20 go to lbl01 to lbl20, and id (index 0) is not shown.
            myCmd.CommandText = "select id,name,clevel,birthday,sex,zengjian,zengjianID,phone,fax,mobile,qq,msn,email,company,headship,address,web,city,post,love,remark from customer where id=?"
            myCmd.Parameters.AddWithValue("?", strCID)
            myDataReader = myCmd.ExecuteReader
            If myDataReader.Read Then
                lbl01.Text = myDataReader.Item(1).ToString
                lbl02.Text = myDataReader.Item(2).ToString
                ' A null birthday makes GetDateTime throw, which lands in the Catch below. The
                ' other columns use ToString, which turns DBNull into an empty string.
                lbl03.Text = myDataReader.GetDateTime(3).ToString
                lbl04.Text = myDataReader.Item(4).ToString
                lbl05.Text = myDataReader.Item(5).ToString
                lbl06.Text = myDataReader.Item(6).ToString
                lbl07.Text = myDataReader.Item(7).ToString
                lbl08.Text = myDataReader.Item(8).ToString
                lbl09.Text = myDataReader.Item(9).ToString
                lbl10.Text = myDataReader.Item(10).ToString
                lbl11.Text = myDataReader.Item(11).ToString
                lbl12.Text = myDataReader.Item(12).ToString
                lbl13.Text = myDataReader.Item(13).ToString
                lbl14.Text = myDataReader.Item(14).ToString
                lbl15.Text = myDataReader.Item(15).ToString
                lbl16.Text = myDataReader.Item(16).ToString
                lbl17.Text = myDataReader.Item(17).ToString
                lbl18.Text = myDataReader.Item(18).ToString
                lbl19.Text = myDataReader.Item(19).ToString
                lbl20.Text = myDataReader.Item(20).ToString
            Else
                ' No matching id leaves every label unchanged.
                MsgBox("非法错误")
            End If
            ' Closing frees the shared connection for the next command.
            myDataReader.Close()
        Catch ex As Exception
            ' The reader is closed here too, or it stays open on the shared connection.
            If myDataReader IsNot Nothing Then myDataReader.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
