Imports System.Security.Permissions
Imports System.Diagnostics
Imports System.Runtime.InteropServices


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class calculator
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ClearToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearAllToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator29 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripDropDownButton7 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents StandartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ScientificToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripDropDownButton8 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents OpenNewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RecentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmptyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmptyToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmptyToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmptyToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmptyToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ClearToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Language As System.Windows.Forms.Timer

    ''' <summary>
    ''' These fields hold per-form state and start at the values given here each time a new
    ''' calculator form is created.
    ''' </summary>
    Dim val3 As Double = 0
    Dim res As Boolean = False
    Dim result As String = ""
    ''' <summary>
    ''' Unlike the fields around it, log has no initializer, so it is Nothing until first assigned.
    ''' Any code that reads its Length or calls a method on it must allow for that. The &amp;
    ''' operator treats Nothing as an empty string, so concatenation alone is fine.
    ''' </summary>
    Dim log As String
    Dim varon As Boolean = False
    ''' <summary>
    ''' saved starts True, so the form begins in that state before any work is done.
    ''' </summary>
    Dim saved As Boolean = True
    ''' <summary>
    ''' type starts as the literal "dec". Any code that tests or sets it must use the same spelling,
    ''' or no branch will match.
    ''' </summary>
    Dim type As String = "dec"
    ''' <summary>
    ''' HideCaret from user32 hides only the caret owned by the window whose handle is passed, and
    ''' returns zero when that window holds no caret. Hiding is cumulative, so each call needs a
    ''' matching ShowCaret before the caret shows again. An edit control creates a fresh caret each
    ''' time it gets focus, so one call does not keep the caret hidden for good.
    ''' </summary>
    <DllImport("user32", EntryPoint:="HideCaret")> Private Shared Function HideCaret(hWnd As IntPtr) As Integer
    End Function

    ''' <summary>
    ''' InitializeComponent must run before anything else touches a control field. Until it assigns
    ''' them, every WithEvents field below is Nothing, and Handles clauses attach only when the
    ''' field is assigned.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components stays Nothing when the designer placed no component that needs a
            ' container, hence the check. When disposing is False the call comes from the
            ' finalizer, and other managed objects must not be touched then.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This sits in Finally so the base form still releases its window handle and unhooks
            ' itself even when disposing the component container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
