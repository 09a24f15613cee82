' Declares the main window's controls as WithEvents fields and manages their lifetime: the
' constructor runs InitializeComponent, and Dispose releases the components container before the
' base Form cleanup. Most fields come in numbered families that share a prefix, such as lblS, sV,
' C, sld and chkIdle running 1 to 18, and cmdFn plus the FunctionN menu items running 1 to 8. Code
' that walks a family by number must cover every member. Because each field is WithEvents, any
' handler that names it in a Handles clause is attached when the field is assigned and detached
' when it is reassigned.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Threading
Imports System.Management
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The form holds two OpenFileDialog fields, this one and OpenDlg, so a change to open-dialog
    ''' settings must be made on whichever field the code actually shows.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' SaveDlg is the only SaveFileDialog field on the form.
    ''' </summary>
    Friend WithEvents SaveDlg As System.Windows.Forms.SaveFileDialog

    ''' <summary>
    ''' InitializeComponent has to run first, because every control field stays Nothing until it is
    ''' assigned, and any access through an unassigned field throws NullReferenceException.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The disposing argument is True on an explicit Dispose call and False from the finalizer;
    ''' only the True path may touch other managed objects, which is why the container is released
    ''' only then.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                ' components may be Nothing if it was never assigned, so the check avoids a
                ' NullReferenceException during disposal.
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            ' This runs in Finally so the base Form still frees its window handle and child
            ' controls even if disposing the container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' lblS1 to lblS18 form one family even though 17 and 18 are declared further down. Code that
    ''' builds a control name from a number, for example "lblS" &amp; 17, must allow indices 1
    ''' through 18.
    ''' </summary>
    Friend WithEvents lblS1 As System.Windows.Forms.Label
    Friend WithEvents lblS2 As System.Windows.Forms.Label
    Friend WithEvents lblS3 As System.Windows.Forms.Label
    Friend WithEvents lblS4 As System.Windows.Forms.Label
    Friend WithEvents lblS5 As System.Windows.Forms.Label
    Friend WithEvents lblS6 As System.Windows.Forms.Label
    Friend WithEvents lblS7 As System.Windows.Forms.Label
    Friend WithEvents lblS8 As System.Windows.Forms.Label
    Friend WithEvents lblS9 As System.Windows.Forms.Label
    Friend WithEvents lblS10 As System.Windows.Forms.Label
    Friend WithEvents lblS11 As System.Windows.Forms.Label
    Friend WithEvents lblS12 As System.Windows.Forms.Label
    Friend WithEvents lblS13 As System.Windows.Forms.Label
    Friend WithEvents lblS14 As System.Windows.Forms.Label
    Friend WithEvents lblS15 As System.Windows.Forms.Label
    Friend WithEvents lblS16 As System.Windows.Forms.Label
    ''' <summary>
    ''' The fields sV16 down to sV1 are listed in reverse, with sV17 and sV18 later. Field order
    ''' here does not set tab order or layout; those come from property values.
    ''' </summary>
    Friend WithEvents sV16 As System.Windows.Forms.Label
    Friend WithEvents sV15 As System.Windows.Forms.Label
    Friend WithEvents sV14 As System.Windows.Forms.Label
    Friend WithEvents sV13 As System.Windows.Forms.Label
    Friend WithEvents sV12 As System.Windows.Forms.Label
    Friend WithEvents sV11 As System.Windows.Forms.Label
    Friend WithEvents sV10 As System.Windows.Forms.Label
    Friend WithEvents sV9 As System.Windows.Forms.Label
    Friend WithEvents sV8 As System.Windows.Forms.Label
    Friend WithEvents sV7 As System.Windows.Forms.Label
    Friend WithEvents sV6 As System.Windows.Forms.Label
    Friend WithEvents sV5 As System.Windows.Forms.Label
    Friend WithEvents sV4 As System.Windows.Forms.Label
    Friend WithEvents sV3 As System.Windows.Forms.Label
    Friend WithEvents sV2 As System.Windows.Forms.Label
    Friend WithEvents sV1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Buttons C1 to C18 are all WithEvents, so one handler can list several of them in its Handles
    ''' clause and tell them apart through the sender argument.
    ''' </summary>
    Friend WithEvents C1 As System.Windows.Forms.Button
    Friend WithEvents C2 As System.Windows.Forms.Button
    Friend WithEvents C3 As System.Windows.Forms.Button
    Friend WithEvents C4 As System.Windows.Forms.Button
    Friend WithEvents C5 As System.Windows.Forms.Button
    Friend WithEvents C6 As System.Windows.Forms.Button
    Friend WithEvents C7 As System.Windows.Forms.Button
    Friend WithEvents C8 As System.Windows.Forms.Button
    Friend WithEvents C9 As System.Windows.Forms.Button
    Friend WithEvents C10 As System.Windows.Forms.Button
    Friend WithEvents C11 As System.Windows.Forms.Button
    Friend WithEvents C12 As System.Windows.Forms.Button
    Friend WithEvents C13 As System.Windows.Forms.Button
    Friend WithEvents C14 As System.Windows.Forms.Button
    Friend WithEvents C15 As System.Windows.Forms.Button
    Friend WithEvents C16 As System.Windows.Forms.Button
    Friend WithEvents BtnCAll As System.Windows.Forms.Button
    Friend WithEvents BtnHomeAll As System.Windows.Forms.Button
    Friend WithEvents BtnSettings As System.Windows.Forms.Button
    ''' <summary>
    ''' Red and green PictureBoxes come in pairs numbered 1 and 2. Each pair is two separate
    ''' controls, so showing one colour does not by itself hide the other.
    ''' </summary>
    Friend WithEvents Pic1Red As System.Windows.Forms.PictureBox
    Friend WithEvents Pic2Red As System.Windows.Forms.PictureBox
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Pic1Green As System.Windows.Forms.PictureBox
    Friend WithEvents Pic2Green As System.Windows.Forms.PictureBox
    Friend WithEvents btnConnect As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The DataGridView's columns include No and Program, which are also held as
    ''' DataGridViewTextBoxColumn fields further down, so code can reach them without relying on
    ''' their index.
    ''' </summary>
    Friend WithEvents CodeFlow As System.Windows.Forms.DataGridView
    Friend WithEvents GB1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnAddMove As System.Windows.Forms.Button
    Friend WithEvents btnBeep As System.Windows.Forms.Button
    Friend WithEvents btnSpeed As System.Windows.Forms.Button
    Friend WithEvents btnGoTo As System.Windows.Forms.Button
    Friend WithEvents btnDelay As System.Windows.Forms.Button
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents btnStop As System.Windows.Forms.Button
    Friend WithEvents btnRun As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnHome As System.Windows.Forms.Button
    Friend WithEvents cmbSpeed As System.Windows.Forms.ComboBox
    Friend WithEvents cmbGoto As System.Windows.Forms.ComboBox
    Friend WithEvents cmbDelay As System.Windows.Forms.ComboBox
    Friend WithEvents chkDefDly As System.Windows.Forms.CheckBox
    Friend WithEvents chkStLine As System.Windows.Forms.CheckBox
    Friend WithEvents chkLoop As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Referencing these column fields directly keeps code working if the grid's column order
    ''' changes.
    ''' </summary>
    Friend WithEvents No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Program As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A Windows.Forms.Timer raises Tick on the UI thread, so its handlers can update controls
    ''' directly, but they block the form while they run.
    ''' </summary>
    Friend WithEvents tmrPortClose As System.Windows.Forms.Timer
    Friend WithEvents txtDbg As System.Windows.Forms.RichTextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' RadioButton checks are mutually exclusive only among buttons that share the same parent
    ''' container, and that parent is set through the Controls collection, not by these
    ''' declarations.
    ''' </summary>
    Friend WithEvents radioBluetooth As System.Windows.Forms.RadioButton
    Friend WithEvents RadioUSB As System.Windows.Forms.RadioButton
    Friend WithEvents tmrDisplayClear As System.Windows.Forms.Timer
    Friend WithEvents tmrDelay As System.Windows.Forms.Timer
    Friend WithEvents cmbDefDelay As System.Windows.Forms.ComboBox
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenDlg As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cmbFunction As System.Windows.Forms.ComboBox
    Friend WithEvents btnFunction As System.Windows.Forms.Button
    Friend WithEvents btnPause As System.Windows.Forms.Button
    Friend WithEvents frmFunctions As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The fields cmdFn1 to cmdFn8 appear out of numeric order; nothing in these declarations
    ''' depends on that order.
    ''' </summary>
    Friend WithEvents cmdFn6 As System.Windows.Forms.Button
    Friend WithEvents cmdFn5 As System.Windows.Forms.Button
    Friend WithEvents cmdFn7 As System.Windows.Forms.Button
    Friend WithEvents cmdFn8 As System.Windows.Forms.Button
    Friend WithEvents cmdFn3 As System.Windows.Forms.Button
    Friend WithEvents cmdFn4 As System.Windows.Forms.Button
    Friend WithEvents cmdFn2 As System.Windows.Forms.Button
    Friend WithEvents cmdFn1 As System.Windows.Forms.Button
    ''' <summary>
    ''' The Function1 to Function8 menu items match cmdFn1 to cmdFn8 in count, eight each.
    ''' </summary>
    Friend WithEvents FunctionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Function1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Function2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Function3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Function4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Function5ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Function6ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Function7ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Function8ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtComment As System.Windows.Forms.TextBox
    ''' <summary>
    ''' C17 and C18, together with their sV, lblS, chkIdle and sld counterparts, extend each
    ''' numbered family from 16 to 18 members.
    ''' </summary>
    Friend WithEvents C18 As System.Windows.Forms.Button
    Friend WithEvents C17 As System.Windows.Forms.Button
    Friend WithEvents sV18 As System.Windows.Forms.Label
    Friend WithEvents sV17 As System.Windows.Forms.Label
    Friend WithEvents lblS18 As System.Windows.Forms.Label
    Friend WithEvents lblS17 As System.Windows.Forms.Label
    Friend WithEvents btnResetLabels As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdDisAllIdle As System.Windows.Forms.Button
    ''' <summary>
    ''' CheckBoxes chkIdle16 down to chkIdle1 are declared here, with chkIdle17 and chkIdle18
    ''' further down. Each box holds an independent Checked state.
    ''' </summary>
    Friend WithEvents chkIdle16 As System.Windows.Forms.CheckBox
    Friend WithEvents chkIdle15 As System.Windows.Forms.CheckBox
    Friend WithEvents chkIdle14 As System.Windows.Forms.CheckBox
    Friend WithEvents chkIdle13 As System.Windows.Forms.CheckBox
    Friend WithEvents chkIdle12 As System.Windows.Forms.CheckBox
    Friend WithEvents chkIdle11 As System.Windows.Forms.CheckBox
    Friend WithEvents chkIdle10 As System.Windows.Forms.CheckBox
    Friend WithEvents chkIdle9 As System.Windows.Forms.CheckBox
    Friend WithEvents chkIdle8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkIdle7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkIdle6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkIdle5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkIdle4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkIdle3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkIdle2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkIdle1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkControllerDelay As System.Windows.Forms.CheckBox
    Friend WithEvents cmdOpenFile As System.Windows.Forms.Button
    Friend WithEvents cmdSaveFile As System.Windows.Forms.Button
    Friend WithEvents cmbComPorts As System.Windows.Forms.ComboBox
    Friend WithEvents RadioManualComPort As System.Windows.Forms.RadioButton
    Friend WithEvents chkIdle17 As System.Windows.Forms.CheckBox
    Friend WithEvents chkIdle18 As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnSaveConfig As System.Windows.Forms.Button
    Friend WithEvents btnGenArduinoCode As System.Windows.Forms.Button
    ''' <summary>
    ''' CM1 is an ActiveX control reached through the AxMSCommLib interop wrapper. The underlying
    ''' COM control must be registered on the machine, or creating it fails when the form is built.
    ''' Under Option Strict, calls through the wrapper are early-bound.
    ''' </summary>
    Friend WithEvents CM1 As AxMSCommLib.AxMSComm
    ''' <summary>
    ''' btnRefreshPorts is a PictureBox, not a Button: it raises Click but cannot take keyboard
    ''' focus and has no DialogResult or AcceptButton role.
    ''' </summary>
    Friend WithEvents btnRefreshPorts As System.Windows.Forms.PictureBox
    Friend WithEvents txtArduinoMain As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' TrackBars sld1 to sld18 always keep Value between Minimum and Maximum, and setting Value
    ''' outside that range throws ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents sld1 As System.Windows.Forms.TrackBar
    Friend WithEvents sld2 As System.Windows.Forms.TrackBar
    Friend WithEvents sld3 As System.Windows.Forms.TrackBar
    Friend WithEvents sld4 As System.Windows.Forms.TrackBar
    Friend WithEvents sld5 As System.Windows.Forms.TrackBar
    Friend WithEvents sld6 As System.Windows.Forms.TrackBar
    Friend WithEvents sld7 As System.Windows.Forms.TrackBar
    Friend WithEvents sld8 As System.Windows.Forms.TrackBar
    Friend WithEvents sld9 As System.Windows.Forms.TrackBar
    Friend WithEvents sld10 As System.Windows.Forms.TrackBar
    Friend WithEvents sld11 As System.Windows.Forms.TrackBar
    Friend WithEvents sld12 As System.Windows.Forms.TrackBar
    Friend WithEvents sld13 As System.Windows.Forms.TrackBar
    Friend WithEvents sld14 As System.Windows.Forms.TrackBar
    Friend WithEvents sld15 As System.Windows.Forms.TrackBar
    Friend WithEvents sld16 As System.Windows.Forms.TrackBar
    Friend WithEvents sld17 As System.Windows.Forms.TrackBar
    Friend WithEvents sld18 As System.Windows.Forms.TrackBar
    ''' <summary>
    ''' These two are also UI-thread timers. Interval and Enabled decide when Tick fires, and a
    ''' stopped timer raises nothing.
    ''' </summary>
    Friend WithEvents tmrConnectionAlive As System.Windows.Forms.Timer
    Friend WithEvents tmrServoMovementEnd As System.Windows.Forms.Timer
    Friend WithEvents btnShowGroups As System.Windows.Forms.Button
    Friend WithEvents chkInit As System.Windows.Forms.CheckBox
End Class
