' Stand-ins for System.Data.OleDb.OleDbDataAdapter and OleDbCommandBuilder (Access/Jet), over the
' SQLite-backed OleDbCommand. Fill and Update are ADO.NET's own (DbDataAdapter); the builder is
' ADO.NET's DbCommandBuilder, which reads the select's schema from Mono.Data.Sqlite, leaves out
' expression and autoincrement columns and refuses a select over several tables.
Imports System.Data.Common

Namespace Global.System.Data.OleDb

    Public Class OleDbDataAdapter
        Inherits DbDataAdapter

        Public Event RowUpdating As EventHandler(Of RowUpdatingEventArgs)

        Protected Overrides Sub OnRowUpdating(ByVal value As RowUpdatingEventArgs)
            RaiseEvent RowUpdating(Me, value)
        End Sub
    End Class

    Public Class OleDbCommandBuilder
        Inherits DbCommandBuilder

        Private _schemaOf As DbCommand

        Public Sub New(ByVal adapter As OleDbDataAdapter)
            QuotePrefix = "["
            QuoteSuffix = "]"
            ' WHERE key = ?: comparing every original value would fail on dates and doubles.
            ConflictOption = ConflictOption.OverwriteChanges
            DataAdapter = adapter
        End Sub

        Protected Overrides Sub SetRowUpdatingHandler(ByVal adapter As DbDataAdapter)
            If adapter Is DataAdapter Then
                RemoveHandler DirectCast(adapter, OleDbDataAdapter).RowUpdating, AddressOf OnRowUpdating
            Else
                AddHandler DirectCast(adapter, OleDbDataAdapter).RowUpdating, AddressOf OnRowUpdating
            End If
        End Sub

        ''' <summary>
        ''' The commands are built from the select the adapter holds at Update time: the program
        ''' gives its adapters a new select for every query.
        ''' </summary>
        Private Sub OnRowUpdating(ByVal sender As Object, ByVal e As RowUpdatingEventArgs)
            If DataAdapter.SelectCommand IsNot _schemaOf Then
                RefreshSchema()
                _schemaOf = DataAdapter.SelectCommand
            End If
            RowUpdatingHandler(e)
        End Sub

        Protected Overrides Sub ApplyParameterInfo(ByVal parameter As DbParameter, ByVal row As DataRow, ByVal statementType As StatementType, ByVal whereClause As Boolean)
        End Sub

        Protected Overrides Function GetParameterName(ByVal parameterOrdinal As Integer) As String
            Return "p" & parameterOrdinal
        End Function

        Protected Overrides Function GetParameterName(ByVal parameterName As String) As String
            Return parameterName
        End Function

        Protected Overrides Function GetParameterPlaceholder(ByVal parameterOrdinal As Integer) As String
            Return "?"
        End Function
    End Class

End Namespace
