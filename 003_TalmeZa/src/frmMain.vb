' Holds the main form's constructor, its disposal logic and the WithEvents control fields, so
' event handlers declared with Handles can bind to those controls. The constructor builds the
' controls, and Dispose releases the component container before the base form.
Imports System.Data.OleDb
Imports System.Web 'HTML解码所需
Imports DevComponents.DotNetBar


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Created with every form instance, so it is never Nothing when first read.
    ''' </summary>
    Dim nodTree As New TreeNode
    Public strTelcode As String     '保存当前选中的客户编号
    Public strTelcodeLogID As String    '保存当前选中客户最新的一个跟进任务ID

    ''' <summary>
    ''' InitializeComponent must run here, because each WithEvents control field below stays Nothing
    ''' until it does.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' AndAlso skips the container when disposing is False or when components was never set.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs whether or not disposing is True, so the base form still frees its own handle and
        ' child controls.
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer
    Friend WithEvents DataGridViewToday As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewNear As System.Windows.Forms.DataGridView
    Friend WithEvents PanelBirthday As System.Windows.Forms.Panel
    Friend WithEvents lblBirthday As System.Windows.Forms.Label
    Friend WithEvents cmsCusGroupTree As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItemCusTreeAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemCusTreeEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsCusIDTree As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItemCusIDMove As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemCusTreeDel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents 设备ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 数据备份恢复ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem

End Class
