Imports System.Data.OleDb
Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' The program's shared state: the database connection, the logged-in operator, the company's
''' registration and the phone box's state.
''' </summary>
Module modMain
    Public connDB As OleDbConnection
    ' 0 add, 1 edit, 2 opened from a search window, 3 order saved; frmMyVisit: 1 today's, 0 coming.
    Public flag As Integer
    Public gCzy As String
    Public uname As String
    Public gGsmc As String
    Public gZcc As String
    Public gZcm As String
    Public strKey As String = "TalmeZa8"
    Public m_bDeviceRun As Boolean

    Public Sub GetConn()
        If connDB Is Nothing Then
            connDB = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\DataBase\talmeZa.mdb")
        End If
        If connDB.State <> ConnectionState.Open Then connDB.Open()
    End Sub

    Public Sub CloseConn()
        If connDB IsNot Nothing AndAlso connDB.State = ConnectionState.Open Then connDB.Close()
    End Sub

    ''' <summary>
    ''' Writes one line of the operator log that frmlog lists.
    ''' </summary>
    Public Sub CreateLog(ByVal msg As String)
        Dim cmd As New OleDbCommand("insert into managerlog(userID,msg,dtime) values(?,?,?)", connDB)
        cmd.Parameters.AddWithValue("?", gCzy)
        cmd.Parameters.AddWithValue("?", msg)
        cmd.Parameters.AddWithValue("?", Now)
        cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Stores a visit's or booking's date and time, which the grids of frmCus hold only as
    ''' Format() expressions that no command builder writes back.
    ''' </summary>
    Public Sub SaveVisitTime(ByVal id As String, ByVal visitDate As Date, ByVal visitTime As Date)
        Dim cmd As New OleDbCommand("update visit set cdate=?,ctime=? where id=?", connDB)
        cmd.Parameters.AddWithValue("?", Format(visitDate, "yyyy-MM-dd"))
        cmd.Parameters.AddWithValue("?", Format(visitTime, "HH:mm"))
        cmd.Parameters.AddWithValue("?", id)
        cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Deletes a visit or booking by its id; the search windows' two-table selects leave their
    ''' command builders nothing to delete with.
    ''' </summary>
    Public Sub DeleteVisit(ByVal id As String)
        Dim cmd As New OleDbCommand("delete from visit where id=?", connDB)
        cmd.Parameters.AddWithValue("?", id)
        cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' The form in which passwords are stored: the MD5 digest of the text as hex.
    ''' </summary>
    Public Function zhuan(ByVal text As String) As String
        Dim hash() As Byte = MD5.Create().ComputeHash(Encoding.UTF8.GetBytes(text))
        Return BitConverter.ToString(hash).Replace("-", "")
    End Function
End Module
