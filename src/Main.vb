' Declares the main form's designer half: control and timer fields wired for events, a few private
' state flags, a constructor that builds the controls, and a Dispose override that releases the
' component container before the base form cleans up.
Imports TSSFL.FileOperation
Imports TSSFL.General
Imports TSSFL.UIControl

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods elsewhere in this partial class attach to these controls through
    ''' Handles clauses, and Friend makes them reachable from the rest of the assembly.
    ''' </summary>
    Friend WithEvents tsmiHTSS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bLang As System.Windows.Forms.Button
    Friend WithEvents cmsLangs As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiCLI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiHTrans As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiHVT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents llOpen As System.Windows.Forms.LinkLabel
    Friend WithEvents llSelPath As System.Windows.Forms.LinkLabel
    Friend WithEvents tBg As System.Windows.Forms.Timer
    Friend WithEvents llReset As System.Windows.Forms.LinkLabel
    Friend WithEvents llOpt As System.Windows.Forms.LinkLabel
    Friend WithEvents bOpt As System.Windows.Forms.Button
    Friend WithEvents tsmiPDFLoc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents pProgress As System.Windows.Forms.Panel
    Friend WithEvents lProgText As System.Windows.Forms.Label
    Friend WithEvents tDS As System.Windows.Forms.Timer
    Friend WithEvents tsmiVFS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiVCU As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tLK As System.Windows.Forms.Timer
    Friend WithEvents tCU As System.Windows.Forms.Timer

#Region "Variables"
    ''' <summary>
    ''' These flags are fields, so their values persist between event handler calls on the form.
    ''' </summary>
    Private _removing As Boolean
    Private _chgColWid As Boolean
    Private _sorting As Boolean
    ''' <summary>
    ''' Until assigned, this holds zero, which matches no defined MsgBoxResult member.
    ''' </summary>
    Private _convertAgain As MsgBoxResult
#End Region

    ''' <summary>
    ''' InitializeComponent must run first so the WithEvents fields hold live controls before any
    ''' handler uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form is disposed even if disposing the container throws.
        Try
            ' Components are released only on an explicit Dispose call, and the null check covers
            ' a form whose container was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
