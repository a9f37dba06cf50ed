' Part of a Windows Forms window class that holds the window's control fields, its disposal logic
' and a declaration for sending text commands to the Windows Media Control Interface through
' winmm.dll. The constructor runs InitializeComponent first, because every WithEvents control
' field stays Nothing until that call creates it. Dispose releases the components container and
' then the base form. The mciSendString declaration is Shared, so it can be called without a form
' instance.
Imports System.Runtime.InteropServices
Imports System.Text

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Controls are created and wired by InitializeComponent, so any code added here that touches a
    ''' control must come after that call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form is still disposed even if releasing the components
        ' container throws.
        Try
            ' The container is released only on explicit disposal, not during finalization, and
            ' only when one was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind event handlers to these fields, so assigning a new
    ''' control to a field moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents Lb_PA4 As System.Windows.Forms.Label
    Friend WithEvents BT_PS As System.Windows.Forms.Button
    Friend WithEvents Bt_PP As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Program_List As System.Windows.Forms.ListBox
    Friend WithEvents Bt_Re1 As System.Windows.Forms.Button
    Friend WithEvents Tx_Program As System.Windows.Forms.TextBox
    Friend WithEvents Program_Name As System.Windows.Forms.Label
    Friend WithEvents Pro_b As System.Windows.Forms.Label
    Friend WithEvents Pro_a As System.Windows.Forms.Label
    Friend WithEvents Bt_AutoStart As System.Windows.Forms.Button
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Au_Tx1 As System.Windows.Forms.TextBox
    Friend WithEvents Au_Tx2 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents AutoStartF As System.Windows.Forms.Label
    Friend WithEvents Au_C1 As System.Windows.Forms.Label
    Friend WithEvents Au_C2 As System.Windows.Forms.Label
    Friend WithEvents Au_PGNo1 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Au_Tx3 As System.Windows.Forms.TextBox
    Friend WithEvents Au_sp1 As System.Windows.Forms.Label
    Friend WithEvents Au_sp2 As System.Windows.Forms.Label
    Friend WithEvents Au_sp3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Tx_PGok As System.Windows.Forms.TextBox
    Friend WithEvents Au_ok As System.Windows.Forms.Label
    Friend WithEvents Au_CkBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Au_music As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Bt_Au_kousin As System.Windows.Forms.Button
    Friend WithEvents au_pf As System.Windows.Forms.Label
    Friend WithEvents PB1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Bt_Front As System.Windows.Forms.Button

    Dim aliasName As String = "MediaFile"
    ''' <summary>
    ''' The array is declared without bounds, so it is Nothing until code allocates it with ReDim or
    ''' New, and indexing it before then throws NullReferenceException.
    ''' </summary>
    Dim DSP1 As String(,)
    ''' <summary>
    ''' CharSet.Auto marshals the strings as Unicode on current Windows. mciSendString writes any
    ''' reply text into buffer, up to bufferSize characters, and returns zero on success or an MCI
    ''' error code otherwise.
    ''' </summary>
    <DllImport("winmm.dll", EntryPoint:="mciSendString", CharSet:=CharSet.Auto)> _
Private Shared Function mciSendString(command As String, buffer As StringBuilder, _
bufferSize As Integer, hwndCallback As IntPtr) As Integer
    End Function
End Class
