Imports System.IO
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test body on one UI thread with a message loop, as the program runs, on a database
''' made anew from DataBase\talmeZa.sql, and answers the modal windows the program opens (MsgBox,
''' ShowDialog) so that no test waits on one.
''' </summary>
Public Module Ui
    ''' <summary>The text of every message box answered during the test.</summary>
    Public Messages As New List(Of String)
    ''' <summary>What message boxes are answered with.</summary>
    Public Answer As MsgBoxResult
    ''' <summary>Called once with the next modal window that is not a message box; it is closed after.</summary>
    Public OnDialog As Action(Of Form)

    ''' <summary>The program's default form instances, as its own code names them.</summary>
    Friend ReadOnly Property Forms As TalmeZa.My.MyProject.MyForms
        Get
            Return TalmeZa.My.MyProject.Forms
        End Get
    End Property

    Private host As Control
    Private ReadOnly msgText As FieldInfo = GetType(MessageBox).GetNestedType("MessageBoxForm", BindingFlags.NonPublic).GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)

    Public Sub Run(ByVal body As Action)
        If host Is Nothing Then StartUiThread()
        Dim failure As Exception = Nothing
        host.Invoke(New MethodInvoker(Sub()
                                          Try
                                              Reset()
                                              body()
                                          Catch ex As Exception
                                              failure = ex
                                          End Try
                                      End Sub))
        If failure IsNot Nothing Then Throw New Exception(failure.ToString(), failure)
    End Sub

    Private Sub StartUiThread()
        Dim ready As New ManualResetEvent(False)
        Dim failure As Exception = Nothing
        Dim t As New Thread(Sub()
                                Try
                                    host = New Control()
                                    host.CreateControl()
                                Catch ex As Exception
                                    failure = ex
                                    ready.Set()
                                    Return
                                End Try
                                Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
                                AddHandler timer.Tick, AddressOf AnswerModals
                                timer.Start()
                                ready.Set()
                                Do
                                    Application.Run()
                                Loop
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        ready.WaitOne()
        If failure IsNot Nothing Then
            host = Nothing
            Throw New Exception("The UI thread did not start: " & failure.ToString(), failure)
        End If
    End Sub

    ''' <summary>Closes the forms of the last test, starts from a new database, logs in as Admin.</summary>
    Private Sub Reset()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        Messages.Clear()
        Answer = MsgBoxResult.Yes
        OnDialog = Nothing
        CloseConn()
        connDB = Nothing
        ' The test host lives elsewhere, so Application.StartupPath is not this folder: the
        ' connection GetConn opens points at the database beside the tests instead.
        Dim db As String = Path.Combine(Path.GetDirectoryName(GetType(Ui).Assembly.Location), "DataBase", "talmeZa.mdb")
        File.Delete(db)
        connDB = Activator.CreateInstance(GetType(modMain).Assembly.GetType("System.Data.OleDb.OleDbConnection"), "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & db)
        GetConn()
        gCzy = "Admin"
        uname = "管理员"
        flag = 0
    End Sub

    ''' <summary>The dialogs whose OnDialog is running; they are left alone meanwhile.</summary>
    Private ReadOnly handling As New List(Of Form)

    Private Sub AnswerModals(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Modal OrElse Not f.Visible OrElse handling.Contains(f) Then Continue For
            If msgText.DeclaringType.IsInstanceOfType(f) Then
                Messages.Add(CStr(msgText.GetValue(f)))
                f.DialogResult = CType(Answer, DialogResult)
            ElseIf OnDialog IsNot Nothing Then
                Dim act As Action(Of Form) = OnDialog
                OnDialog = Nothing
                ' A timer does not tick again while its handler runs, so the message boxes the
                ' dialog opens meanwhile are answered by another one.
                handling.Add(f)
                Using nested As New System.Windows.Forms.Timer With {.Interval = 50}
                    AddHandler nested.Tick, AddressOf AnswerModals
                    nested.Start()
                    Try
                        act(f)
                    Finally
                        handling.Remove(f)
                    End Try
                End Using
                If f.Visible Then f.Close()
            Else
                f.Close()
            End If
        Next
    End Sub

    ''' <summary>Clicks a button, menu item or DotNetBar item the way a mouse click raises it.</summary>
    Public Sub Click(ByVal item As Object)
        If TypeOf item Is ToolStripItem Then
            DirectCast(item, ToolStripItem).PerformClick()
        Else
            Try
                item.GetType().GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(item, If(TypeOf item Is Control, New Object() {EventArgs.Empty}, Nothing))
            Catch ex As TargetInvocationException
                Throw ex.InnerException
            End Try
        End If
    End Sub

    ''' <summary>Raises a control's event handler method that takes no data from the event.</summary>
    Public Sub Raise(ByVal target As Object, ByVal method As String, Optional ByVal e As EventArgs = Nothing)
        Try
            target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(target, New Object() {target, If(e, EventArgs.Empty)})
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Sub

    Public Function Scalar(ByVal sql As String, ByVal ParamArray values() As Object) As Object
        ' The program's own OleDbCommand (System.Data's of the same name is seen here too).
        Dim cmd As Object = Activator.CreateInstance(connDB.GetType().Assembly.GetType("System.Data.OleDb.OleDbCommand"), sql, connDB)
        For Each v As Object In values
            cmd.Parameters.AddWithValue("?", v)
        Next
        Return cmd.ExecuteScalar()
    End Function
End Module
