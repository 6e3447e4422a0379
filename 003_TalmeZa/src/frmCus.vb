' Holds the fields of a form that pairs six OleDb data adapters with six datasets, gives each
' adapter its own command builder, and releases the designer's components on disposal.
Imports System.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCus
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

#Region "定义字段"
    Dim i As Int16


    Public daCus As New OleDbDataAdapter
    Public daLxr As New OleDbDataAdapter
    Public daBF As New OleDbDataAdapter
    Public daYY As New OleDbDataAdapter
    Public daOrder As New OleDbDataAdapter
    Public daTH As New OleDbDataAdapter

    ''' <summary>
    ''' Each builder generates insert, update and delete commands from its adapter's SelectCommand,
    ''' so that command must be set before Update is called on the adapter.
    ''' </summary>
    Dim cbCus As New OleDbCommandBuilder(daCus)
    Dim cbLxr As New OleDbCommandBuilder(daLxr)
    Dim cbBF As New OleDbCommandBuilder(daBF)
    Dim cbYY As New OleDbCommandBuilder(daYY)
    Dim cbOrder As New OleDbCommandBuilder(daOrder)
    Dim cbTH As New OleDbCommandBuilder(daTH)


    Public dsCus As New DataSet
    Public dsLxr As New DataSet
    Public dsBF As New DataSet
    Public dsYY As New DataSet
    Public dsOrder As New DataSet
    Public dsTH As New DataSet


#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components stays Nothing when the designer added none, so this check skips that call.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
