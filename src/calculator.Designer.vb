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
    Friend WithEvents ScientificToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StandardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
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
    Dim logshown As Boolean = False
    Dim firstOperand As String = ""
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.sym = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button34 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.Button33 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button41 = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.ClearLog = New System.Windows.Forms.Button()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Button35 = New System.Windows.Forms.Button()
        Me.Button36 = New System.Windows.Forms.Button()
        Me.Button38 = New System.Windows.Forms.Button()
        Me.Button39 = New System.Windows.Forms.Button()
        Me.Button40 = New System.Windows.Forms.Button()
        Me.Button37 = New System.Windows.Forms.Button()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripDropDownButton8 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.OpenNewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.RecentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmptyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmptyToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmptyToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmptyToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmptyToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripDropDownButton7 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.StandardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScientificToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MinusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.ClearToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearAllToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripDropDownButton6 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.PowerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SquareRootToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
        Me.DeleteToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripDropDownButton5 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.InsertΠToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InsertΠ2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InsertΠ3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InsertΠ4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InsertΠ6ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator()
        Me.SinusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CosinesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TangentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripDropDownButton3 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripDropDownButton2 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ShowHideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.ClearToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyAllToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripDropDownButton4 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ShowHideVariablesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.AddToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddFirstValueToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddSecondValueToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddResultToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.DeleteSelectedToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ShowHideLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveLogToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.CopyAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearLogToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.HelpToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TmrLog = New System.Windows.Forms.Timer(Me.components)
        Me.Language = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripDropDownButton8, Me.ToolStripButton2, Me.ToolStripSeparator15, Me.ToolStripDropDownButton7, Me.ToolStripButton3, Me.ToolStripSeparator16, Me.ToolStripButton4, Me.ToolStripSeparator17, Me.ToolStripDropDownButton1, Me.ToolStripDropDownButton6, Me.ToolStripDropDownButton5, Me.ToolStripDropDownButton3, Me.ToolStripDropDownButton2, Me.ToolStripDropDownButton4, Me.ToolStripSeparator23, Me.ToolStripButton5, Me.ToolStripButton6, Me.ToolStripSeparator24, Me.ToolStripButton7, Me.ToolStripSeparator27, Me.ToolStripButton8, Me.ToolStripButton9, Me.ToolStripButton10})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        '
        'ToolStripDropDownButton8
        '
        Me.ToolStripDropDownButton8.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenNewToolStripMenuItem, Me.ToolStripSeparator4, Me.RecentToolStripMenuItem})
        Me.ToolStripDropDownButton8.Name = "ToolStripDropDownButton8"
        Me.ToolStripDropDownButton8.Text = "Open"
        '
        'OpenNewToolStripMenuItem
        '
        Me.OpenNewToolStripMenuItem.Name = "OpenNewToolStripMenuItem"
        Me.OpenNewToolStripMenuItem.Text = "Open"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        '
        'RecentToolStripMenuItem
        '
        Me.RecentToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EmptyToolStripMenuItem, Me.EmptyToolStripMenuItem1, Me.EmptyToolStripMenuItem2, Me.EmptyToolStripMenuItem3, Me.EmptyToolStripMenuItem4})
        Me.RecentToolStripMenuItem.Name = "RecentToolStripMenuItem"
        Me.RecentToolStripMenuItem.Text = "Recent"
        '
        'EmptyToolStripMenuItem
        '
        Me.EmptyToolStripMenuItem.Name = "EmptyToolStripMenuItem"
        Me.EmptyToolStripMenuItem.Text = "(empty)"
        '
        'EmptyToolStripMenuItem1
        '
        Me.EmptyToolStripMenuItem1.Name = "EmptyToolStripMenuItem1"
        Me.EmptyToolStripMenuItem1.Text = "(empty)"
        '
        'EmptyToolStripMenuItem2
        '
        Me.EmptyToolStripMenuItem2.Name = "EmptyToolStripMenuItem2"
        Me.EmptyToolStripMenuItem2.Text = "(empty)"
        '
        'EmptyToolStripMenuItem3
        '
        Me.EmptyToolStripMenuItem3.Name = "EmptyToolStripMenuItem3"
        Me.EmptyToolStripMenuItem3.Text = "(empty)"
        '
        'EmptyToolStripMenuItem4
        '
        Me.EmptyToolStripMenuItem4.Name = "EmptyToolStripMenuItem4"
        Me.EmptyToolStripMenuItem4.Text = "(empty)"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Text = "Save"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        '
        'ToolStripDropDownButton7
        '
        Me.ToolStripDropDownButton7.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StandardToolStripMenuItem, Me.ScientificToolStripMenuItem})
        Me.ToolStripDropDownButton7.Name = "ToolStripDropDownButton7"
        Me.ToolStripDropDownButton7.Text = "Mode"
        '
        'StandardToolStripMenuItem
        '
        Me.StandardToolStripMenuItem.Name = "StandardToolStripMenuItem"
        Me.StandardToolStripMenuItem.Text = "Standard"
        '
        'ScientificToolStripMenuItem
        '
        Me.ScientificToolStripMenuItem.Name = "ScientificToolStripMenuItem"
        Me.ScientificToolStripMenuItem.Text = "Scientific"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Text = "Options"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Text = "Unit Converter"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem10, Me.MinusToolStripMenuItem, Me.ToolStripMenuItem11, Me.ToolStripMenuItem12, Me.ToolStripMenuItem6, Me.ToolStripMenuItem14, Me.ToolStripSeparator18, Me.ToolStripMenuItem15, Me.ToolStripSeparator19, Me.ClearToolStripMenuItem5, Me.ClearAllToolStripMenuItem1})
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Text = "Operators"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Text = "+"
        '
        'MinusToolStripMenuItem
        '
        Me.MinusToolStripMenuItem.Name = "MinusToolStripMenuItem"
        Me.MinusToolStripMenuItem.Text = "-"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Text = "x"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Text = "/"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Text = "="
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem15.Text = "+/-"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        '
        'ClearToolStripMenuItem5
        '
        Me.ClearToolStripMenuItem5.Name = "ClearToolStripMenuItem5"
        Me.ClearToolStripMenuItem5.Text = "Clear"
        '
        'ClearAllToolStripMenuItem1
        '
        Me.ClearAllToolStripMenuItem1.Name = "ClearAllToolStripMenuItem1"
        Me.ClearAllToolStripMenuItem1.Text = "Clear All"
        '
        'ToolStripDropDownButton6
        '
        Me.ToolStripDropDownButton6.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PowerToolStripMenuItem, Me.SquareRootToolStripMenuItem, Me.ToolStripSeparator26, Me.DeleteToolStripMenuItem1})
        Me.ToolStripDropDownButton6.Name = "ToolStripDropDownButton6"
        Me.ToolStripDropDownButton6.Text = "Functions"
        '
        'PowerToolStripMenuItem
        '
        Me.PowerToolStripMenuItem.Name = "PowerToolStripMenuItem"
        Me.PowerToolStripMenuItem.Text = "x^y"
        '
        'SquareRootToolStripMenuItem
        '
        Me.SquareRootToolStripMenuItem.Name = "SquareRootToolStripMenuItem"
        Me.SquareRootToolStripMenuItem.Text = "√"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        '
        'DeleteToolStripMenuItem1
        '
        Me.DeleteToolStripMenuItem1.Name = "DeleteToolStripMenuItem1"
        Me.DeleteToolStripMenuItem1.Text = "Delete"
        '
        'ToolStripDropDownButton5
        '
        Me.ToolStripDropDownButton5.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InsertΠToolStripMenuItem, Me.InsertΠ2ToolStripMenuItem, Me.InsertΠ3ToolStripMenuItem, Me.InsertΠ4ToolStripMenuItem, Me.InsertΠ6ToolStripMenuItem, Me.ToolStripSeparator25, Me.SinusToolStripMenuItem, Me.CosinesToolStripMenuItem, Me.TangentToolStripMenuItem})
        Me.ToolStripDropDownButton5.Name = "ToolStripDropDownButton5"
        Me.ToolStripDropDownButton5.Text = "Trigonometry"
        '
        'InsertΠToolStripMenuItem
        '
        Me.InsertΠToolStripMenuItem.Name = "InsertΠToolStripMenuItem"
        Me.InsertΠToolStripMenuItem.Text = "Insert Π"
        '
        'InsertΠ2ToolStripMenuItem
        '
        Me.InsertΠ2ToolStripMenuItem.Name = "InsertΠ2ToolStripMenuItem"
        Me.InsertΠ2ToolStripMenuItem.Text = "Insert Π/2"
        '
        'InsertΠ3ToolStripMenuItem
        '
        Me.InsertΠ3ToolStripMenuItem.Name = "InsertΠ3ToolStripMenuItem"
        Me.InsertΠ3ToolStripMenuItem.Text = "Insert Π/3"
        '
        'InsertΠ4ToolStripMenuItem
        '
        Me.InsertΠ4ToolStripMenuItem.Name = "InsertΠ4ToolStripMenuItem"
        Me.InsertΠ4ToolStripMenuItem.Text = "Insert Π/4"
        '
        'InsertΠ6ToolStripMenuItem
        '
        Me.InsertΠ6ToolStripMenuItem.Name = "InsertΠ6ToolStripMenuItem"
        Me.InsertΠ6ToolStripMenuItem.Text = "Insert Π/6"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        '
        'SinusToolStripMenuItem
        '
        Me.SinusToolStripMenuItem.Name = "SinusToolStripMenuItem"
        Me.SinusToolStripMenuItem.Text = "Sine"
        '
        'CosinesToolStripMenuItem
        '
        Me.CosinesToolStripMenuItem.Name = "CosinesToolStripMenuItem"
        Me.CosinesToolStripMenuItem.Text = "Cosine"
        '
        'TangentToolStripMenuItem
        '
        Me.TangentToolStripMenuItem.Name = "TangentToolStripMenuItem"
        Me.TangentToolStripMenuItem.Text = "Tangent"
        '
        'ToolStripDropDownButton3
        '
        Me.ToolStripDropDownButton3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveToolStripMenuItem, Me.LoadToolStripMenuItem, Me.ClearToolStripMenuItem3})
        Me.ToolStripDropDownButton3.Name = "ToolStripDropDownButton3"
        Me.ToolStripDropDownButton3.Text = "Memory"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Text = "Save"
        '
        'LoadToolStripMenuItem
        '
        Me.LoadToolStripMenuItem.Name = "LoadToolStripMenuItem"
        Me.LoadToolStripMenuItem.Text = "Load"
        '
        'ClearToolStripMenuItem3
        '
        Me.ClearToolStripMenuItem3.Name = "ClearToolStripMenuItem3"
        Me.ClearToolStripMenuItem3.Text = "Clear"
        '
        'ToolStripDropDownButton2
        '
        Me.ToolStripDropDownButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowHideToolStripMenuItem, Me.ToolStripSeparator20, Me.ClearToolStripMenuItem2, Me.CopyAllToolStripMenuItem1})
        Me.ToolStripDropDownButton2.Name = "ToolStripDropDownButton2"
        Me.ToolStripDropDownButton2.Text = "Log"
        '
        'ShowHideToolStripMenuItem
        '
        Me.ShowHideToolStripMenuItem.Name = "ShowHideToolStripMenuItem"
        Me.ShowHideToolStripMenuItem.Text = "Show/Hide"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        '
        'ClearToolStripMenuItem2
        '
        Me.ClearToolStripMenuItem2.Name = "ClearToolStripMenuItem2"
        Me.ClearToolStripMenuItem2.Text = "Clear"
        '
        'CopyAllToolStripMenuItem1
        '
        Me.CopyAllToolStripMenuItem1.Name = "CopyAllToolStripMenuItem1"
        Me.CopyAllToolStripMenuItem1.Text = "Copy All"
        '
        'ToolStripDropDownButton4
        '
        Me.ToolStripDropDownButton4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowHideVariablesToolStripMenuItem, Me.ToolStripSeparator22, Me.AddToolStripMenuItem1, Me.AddFirstValueToolStripMenuItem1, Me.AddSecondValueToolStripMenuItem1, Me.AddResultToolStripMenuItem1, Me.ToolStripSeparator21, Me.DeleteSelectedToolStripMenuItem1, Me.ClearToolStripMenuItem4})
        Me.ToolStripDropDownButton4.Name = "ToolStripDropDownButton4"
        Me.ToolStripDropDownButton4.Text = "Variables"
        '
        'ShowHideVariablesToolStripMenuItem
        '
        Me.ShowHideVariablesToolStripMenuItem.Name = "ShowHideVariablesToolStripMenuItem"
        Me.ShowHideVariablesToolStripMenuItem.Text = "Show/Hide Variables"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        '
        'AddToolStripMenuItem1
        '
        Me.AddToolStripMenuItem1.Name = "AddToolStripMenuItem1"
        Me.AddToolStripMenuItem1.Text = "Add"
        '
        'AddFirstValueToolStripMenuItem1
        '
        Me.AddFirstValueToolStripMenuItem1.Name = "AddFirstValueToolStripMenuItem1"
        Me.AddFirstValueToolStripMenuItem1.Text = "Add First Value"
        '
        'AddSecondValueToolStripMenuItem1
        '
        Me.AddSecondValueToolStripMenuItem1.Name = "AddSecondValueToolStripMenuItem1"
        Me.AddSecondValueToolStripMenuItem1.Text = "Add Second Value"
        '
        'AddResultToolStripMenuItem1
        '
        Me.AddResultToolStripMenuItem1.Name = "AddResultToolStripMenuItem1"
        Me.AddResultToolStripMenuItem1.Text = "Add Result"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        '
        'DeleteSelectedToolStripMenuItem1
        '
        Me.DeleteSelectedToolStripMenuItem1.Name = "DeleteSelectedToolStripMenuItem1"
        Me.DeleteSelectedToolStripMenuItem1.Text = "Delete"
        '
        'ClearToolStripMenuItem4
        '
        Me.ClearToolStripMenuItem4.Name = "ClearToolStripMenuItem4"
        Me.ClearToolStripMenuItem4.Text = "Clear"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Text = "Help"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Text = "About"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Text = "Exit"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Text = "English"
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Text = "Norsk"
        '
        'ToolStripButton10
        '
        Me.ToolStripButton10.Name = "ToolStripButton10"
        Me.ToolStripButton10.Text = "French"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'ShowHideLogToolStripMenuItem
        '
        Me.ShowHideLogToolStripMenuItem.Name = "ShowHideLogToolStripMenuItem"
        Me.ShowHideLogToolStripMenuItem.Text = "Show/Hide Log"
        '
        'ClearLogToolStripMenuItem
        '
        Me.ClearLogToolStripMenuItem.Name = "ClearLogToolStripMenuItem"
        Me.ClearLogToolStripMenuItem.Text = "Clear Log"
        '
        'ClearToolStripMenuItem
        '
        Me.ClearToolStripMenuItem.Name = "ClearToolStripMenuItem"
        Me.ClearToolStripMenuItem.Text = "Clear"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'SaveLogToolStripMenuItem1
        '
        Me.SaveLogToolStripMenuItem1.Name = "SaveLogToolStripMenuItem1"
        Me.SaveLogToolStripMenuItem1.Text = "Save Log"
        '
        'LoadLogToolStripMenuItem
        '
        Me.LoadLogToolStripMenuItem.Name = "LoadLogToolStripMenuItem"
        Me.LoadLogToolStripMenuItem.Text = "Load Log"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        '
        'CopyAllToolStripMenuItem
        '
        Me.CopyAllToolStripMenuItem.Name = "CopyAllToolStripMenuItem"
        Me.CopyAllToolStripMenuItem.Text = "Copy All"
        '
        'ClearLogToolStripMenuItem2
        '
        Me.ClearLogToolStripMenuItem2.Name = "ClearLogToolStripMenuItem2"
        Me.ClearLogToolStripMenuItem2.Text = "Clear Log"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        '
        'HelpToolStripMenuItem2
        '
        Me.HelpToolStripMenuItem2.Name = "HelpToolStripMenuItem2"
        Me.HelpToolStripMenuItem2.Text = "Help"
        '
        'ExitToolStripMenuItem2
        '
        Me.ExitToolStripMenuItem2.Name = "ExitToolStripMenuItem2"
        Me.ExitToolStripMenuItem2.Text = "Exit"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem, Me.ToolStripSeparator1, Me.ShowHideLogToolStripMenuItem, Me.ClearLogToolStripMenuItem, Me.ClearToolStripMenuItem, Me.ToolStripSeparator2, Me.ExitToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveLogToolStripMenuItem1, Me.LoadLogToolStripMenuItem, Me.ToolStripSeparator10, Me.CopyAllToolStripMenuItem, Me.ClearLogToolStripMenuItem2, Me.ToolStripSeparator11, Me.HelpToolStripMenuItem2, Me.ExitToolStripMenuItem2})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.TextBox1)
        Me.GroupBox5.Controls.Add(Me.sym)
        Me.GroupBox5.Controls.Add(Me.TextBox2)
        Me.GroupBox5.Controls.Add(Me.TextBox3)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 28)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(559, 74)
        Me.GroupBox5.Text = "Screen"
        '
        'TextBox1
        '
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox1.Location = New System.Drawing.Point(6, 19)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(240, 20)
        '
        'sym
        '
        Me.sym.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.sym.Location = New System.Drawing.Point(252, 22)
        Me.sym.Name = "sym"
        Me.sym.Size = New System.Drawing.Size(20, 16)
        '
        'TextBox2
        '
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox2.Location = New System.Drawing.Point(278, 19)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(275, 20)
        '
        'TextBox3
        '
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox3.Location = New System.Drawing.Point(6, 45)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(547, 20)
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button7)
        Me.GroupBox1.Controls.Add(Me.Button8)
        Me.GroupBox1.Controls.Add(Me.Button9)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.Button5)
        Me.GroupBox1.Controls.Add(Me.Button6)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Button10)
        Me.GroupBox1.Controls.Add(Me.Button11)
        Me.GroupBox1.Controls.Add(Me.Button34)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 108)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(150, 170)
        Me.GroupBox1.Text = "Numbers"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(6, 19)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(42, 32)
        Me.Button7.Text = "7"
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(52, 19)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(42, 32)
        Me.Button8.Text = "8"
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(98, 19)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(42, 32)
        Me.Button9.Text = "9"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(6, 55)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(42, 32)
        Me.Button4.Text = "4"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(52, 55)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(42, 32)
        Me.Button5.Text = "5"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(98, 55)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(42, 32)
        Me.Button6.Text = "6"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(6, 91)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(42, 32)
        Me.Button1.Text = "1"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(52, 91)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(42, 32)
        Me.Button2.Text = "2"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(98, 91)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(42, 32)
        Me.Button3.Text = "3"
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(6, 127)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(42, 32)
        Me.Button10.Text = "0"
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(52, 127)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(42, 32)
        Me.Button11.Text = ","
        '
        'Button34
        '
        Me.Button34.Location = New System.Drawing.Point(98, 127)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(42, 32)
        Me.Button34.Text = "Del"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button13)
        Me.GroupBox2.Controls.Add(Me.Button14)
        Me.GroupBox2.Controls.Add(Me.Button15)
        Me.GroupBox2.Controls.Add(Me.Button16)
        Me.GroupBox2.Controls.Add(Me.Button17)
        Me.GroupBox2.Controls.Add(Me.Button18)
        Me.GroupBox2.Controls.Add(Me.Button12)
        Me.GroupBox2.Location = New System.Drawing.Point(162, 108)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(100, 170)
        Me.GroupBox2.Text = "Operators"
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(6, 19)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(42, 32)
        Me.Button13.Text = "+"
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(52, 19)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(42, 32)
        Me.Button14.Text = "-"
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(6, 55)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(42, 32)
        Me.Button15.Text = "x"
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(52, 55)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(42, 32)
        Me.Button16.Text = "/"
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(6, 91)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(42, 32)
        Me.Button17.Text = "C"
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(52, 91)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(42, 32)
        Me.Button18.Text = "CE"
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(6, 127)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(88, 32)
        Me.Button12.Text = "="
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.TextBox5)
        Me.GroupBox7.Controls.Add(Me.Button19)
        Me.GroupBox7.Controls.Add(Me.Button20)
        Me.GroupBox7.Controls.Add(Me.Button21)
        Me.GroupBox7.Location = New System.Drawing.Point(268, 108)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(297, 50)
        Me.GroupBox7.Text = "Memory screen"
        '
        'TextBox5
        '
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox5.Location = New System.Drawing.Point(6, 19)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(135, 20)
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(147, 17)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(45, 24)
        Me.Button19.Text = "MS"
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(196, 17)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(45, 24)
        Me.Button20.Text = "MR"
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(245, 17)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(45, 24)
        Me.Button21.Text = "MC"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Button22)
        Me.GroupBox3.Controls.Add(Me.Button24)
        Me.GroupBox3.Controls.Add(Me.Button25)
        Me.GroupBox3.Controls.Add(Me.Button26)
        Me.GroupBox3.Controls.Add(Me.Button27)
        Me.GroupBox3.Controls.Add(Me.Button28)
        Me.GroupBox3.Controls.Add(Me.Button29)
        Me.GroupBox3.Controls.Add(Me.Button30)
        Me.GroupBox3.Location = New System.Drawing.Point(268, 164)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(190, 114)
        Me.GroupBox3.Text = "Trigometry"
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(6, 19)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(56, 27)
        Me.Button22.Text = "Tangent"
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(66, 19)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(56, 27)
        Me.Button24.Text = "Sine"
        '
        'Button25
        '
        Me.Button25.Location = New System.Drawing.Point(126, 19)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(56, 27)
        Me.Button25.Text = "Cosine"
        '
        'Button26
        '
        Me.Button26.Location = New System.Drawing.Point(6, 50)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(56, 27)
        Me.Button26.Text = "π"
        '
        'Button27
        '
        Me.Button27.Location = New System.Drawing.Point(66, 50)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(56, 27)
        Me.Button27.Text = "π/6"
        '
        'Button28
        '
        Me.Button28.Location = New System.Drawing.Point(126, 50)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(56, 27)
        Me.Button28.Text = "π/4"
        '
        'Button29
        '
        Me.Button29.Location = New System.Drawing.Point(6, 81)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(56, 27)
        Me.Button29.Text = "π/3"
        '
        'Button30
        '
        Me.Button30.Location = New System.Drawing.Point(66, 81)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(56, 27)
        Me.Button30.Text = "π/2"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Button31)
        Me.GroupBox4.Controls.Add(Me.Button32)
        Me.GroupBox4.Controls.Add(Me.Button33)
        Me.GroupBox4.Location = New System.Drawing.Point(464, 164)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(101, 114)
        Me.GroupBox4.Text = "Functions"
        '
        'Button31
        '
        Me.Button31.Location = New System.Drawing.Point(6, 19)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(89, 27)
        Me.Button31.Text = "x^y"
        '
        'Button32
        '
        Me.Button32.Location = New System.Drawing.Point(6, 50)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(89, 27)
        Me.Button32.Text = "√"
        '
        'Button33
        '
        Me.Button33.Location = New System.Drawing.Point(6, 81)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(89, 27)
        Me.Button33.Text = "+/-"
        '
        'Button23
        '
        Me.Button23.Location = New System.Drawing.Point(6, 284)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(277, 26)
        Me.Button23.Text = "Log"
        '
        'Button41
        '
        Me.Button41.Location = New System.Drawing.Point(288, 284)
        Me.Button41.Name = "Button41"
        Me.Button41.Size = New System.Drawing.Size(277, 26)
        Me.Button41.Text = ">>>>>>>>>>>>"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.TextBox4)
        Me.GroupBox6.Controls.Add(Me.ClearLog)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 362)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(559, 166)
        Me.GroupBox6.Text = "Log"
        '
        'TextBox4
        '
        Me.TextBox4.ContextMenuStrip = Me.ContextMenuStrip2
        Me.TextBox4.Multiline = True
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TextBox4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox4.Location = New System.Drawing.Point(6, 19)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(547, 108)
        '
        'ClearLog
        '
        Me.ClearLog.Location = New System.Drawing.Point(6, 133)
        Me.ClearLog.Name = "ClearLog"
        Me.ClearLog.Size = New System.Drawing.Size(547, 26)
        Me.ClearLog.Text = "Clear Log"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.ListBox1)
        Me.GroupBox8.Controls.Add(Me.Button35)
        Me.GroupBox8.Controls.Add(Me.Button36)
        Me.GroupBox8.Controls.Add(Me.Button38)
        Me.GroupBox8.Controls.Add(Me.Button39)
        Me.GroupBox8.Controls.Add(Me.Button40)
        Me.GroupBox8.Controls.Add(Me.Button37)
        Me.GroupBox8.Location = New System.Drawing.Point(571, 28)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(271, 282)
        Me.GroupBox8.Text = "Variables"
        '
        'ListBox1
        '
        Me.ListBox1.Location = New System.Drawing.Point(6, 19)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(259, 160)
        '
        'Button35
        '
        Me.Button35.Location = New System.Drawing.Point(6, 185)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(127, 26)
        Me.Button35.Text = "Add"
        '
        'Button36
        '
        Me.Button36.Location = New System.Drawing.Point(138, 185)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(127, 26)
        Me.Button36.Text = "Delete Selected"
        '
        'Button38
        '
        Me.Button38.Location = New System.Drawing.Point(6, 215)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(127, 26)
        Me.Button38.Text = "Add First Value"
        '
        'Button39
        '
        Me.Button39.Location = New System.Drawing.Point(138, 215)
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(127, 26)
        Me.Button39.Text = "Add Second Value"
        '
        'Button40
        '
        Me.Button40.Location = New System.Drawing.Point(6, 245)
        Me.Button40.Name = "Button40"
        Me.Button40.Size = New System.Drawing.Size(127, 26)
        Me.Button40.Text = "Add Result"
        '
        'Button37
        '
        Me.Button37.Location = New System.Drawing.Point(138, 245)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(127, 26)
        Me.Button37.Text = "Clear"
        '
        'TmrLog
        '
        Me.TmrLog.Enabled = True
        '
        'Language
        '
        Me.Language.Enabled = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "ZalvaTix log (*.vbtlog)|*.vbtlog"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "ZalvaTix log (*.vbtlog)|*.vbtlog"
        Me.SaveFileDialog1.DefaultExt = "vbtlog"
        Me.OpenFileDialog1.FileName = ""
        '
        'calculator
        '
        Me.Size = New System.Drawing.Size(580, 388)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.Button41)
        Me.Controls.Add(Me.Button23)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "calculator"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ZalvaTix"
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
