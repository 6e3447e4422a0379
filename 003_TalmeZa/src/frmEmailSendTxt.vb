Public Class frmEmailSendTxt

    Private Sub frmEmailSendTxt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' frmEmailSeek reuses this window, so the ticked customers are read again at each opening.
        Dim addr As New List(Of String)
        For Each row As DataGridViewRow In frmEmailSeek.DataGridViewEmailList.Rows
            If CBool(row.Cells(0).EditedFormattedValue) Then
                addr.Add(Trim(CStr(row.Cells("email").Value)))
            End If
        Next
        txtTo.Text = String.Join(",", addr.ToArray())
        txtSubject.Text = ""
        txtBody.Text = ""
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' One mailto: address for the system's mail program: the recipients comma-separated,
            ' subject and text percent-encoded (UTF-8).
            System.Diagnostics.Process.Start("mailto:" & txtTo.Text & "?subject=" & Uri.EscapeDataString(txtSubject.Text) & "&body=" & Uri.EscapeDataString(txtBody.Text))
            Me.Close()
        Catch ex As Exception
            MsgBox("发送邮件出错," & ex.Message)
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
