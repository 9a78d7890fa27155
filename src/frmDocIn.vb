' Declares the fields of a Windows Forms form: its text boxes, combo boxes, date pickers, check
' boxes, buttons, panel, group boxes and grid, plus two OleDb adapter and DataSet pairs and a few
' string and integer values that the class's other members share. The constructor runs
' InitializeComponent before any other code in the form reads a control field. Dispose releases
' the components container only on an explicit dispose, then always hands off to the base Form.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.Data.Sql
Imports System.Runtime.InteropServices
Imports System.Security.Permissions
Imports System.ComponentModel


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDocIn
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field is declared WithEvents, so any method with a Handles clause on that
    ''' field is attached and detached automatically whenever the field is assigned. Each field
    ''' stays Nothing until it is set.
    ''' </summary>
    Friend WithEvents txt_description As System.Windows.Forms.TextBox
    Friend WithEvents txtOffSend_ID As System.Windows.Forms.TextBox
    Friend WithEvents txtlOffReceive_Id As System.Windows.Forms.TextBox
    Friend WithEvents FG As AxVSFlex8U.AxVSFlexGrid
    Friend WithEvents txtDocType_id As System.Windows.Forms.TextBox
    Friend WithEvents txt_Document_no As System.Windows.Forms.TextBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents txtDoc_h As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents dtTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents dtFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_Sfc As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txt_Set As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents cmbProtect As System.Windows.Forms.ComboBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Dt_m As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_Sh As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents txt_Refer As System.Windows.Forms.TextBox
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents txt_Run As System.Windows.Forms.TextBox
    Friend WithEvents txtOffSend_nm As System.Windows.Forms.ComboBox
    Friend WithEvents txtlOffReceive_nm As System.Windows.Forms.ComboBox
    Friend WithEvents txtDocType_nm As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents txtDt_Exp As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents TxtHauNaSec As System.Windows.Forms.TextBox
    Friend WithEvents TxtHauNakm As System.Windows.Forms.TextBox
    Friend WithEvents TxtDiscription As System.Windows.Forms.TextBox
    Friend WithEvents TxtStudy As System.Windows.Forms.TextBox
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents btnScan As System.Windows.Forms.Button
    Friend WithEvents txtUserID As System.Windows.Forms.TextBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents cmbUser As System.Windows.Forms.ComboBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents dtUpdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents Ck2 As System.Windows.Forms.CheckBox
    Friend WithEvents Ck1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents txtsection As System.Windows.Forms.TextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Txt1 As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents TxtS2 As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents TxtS1 As System.Windows.Forms.TextBox
    Friend WithEvents Dt2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Dt1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Ck3 As System.Windows.Forms.CheckBox
    Friend WithEvents Txt3 As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Txt2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCh3 As System.Windows.Forms.TextBox
    Friend WithEvents txtCh2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCh1 As System.Windows.Forms.TextBox
    Friend WithEvents txtPath As System.Windows.Forms.TextBox

    ''' <summary>
    ''' These are two separate adapter and DataSet pairs: da with ds, and daTmp with dsTmp. None of
    ''' them is created here, so each stays Nothing until a method assigns it, and filling or
    ''' reading one before then throws a NullReferenceException.
    ''' </summary>
    Dim da As OleDb.OleDbDataAdapter
    Dim ds As DataSet
    Dim daTmp As OleDb.OleDbDataAdapter
    Dim dsTmp As DataSet
    ''' <summary>
    ''' mOffID1 and mOffID have no initializer, so they start as Nothing, while mGroup, mff and fid
    ''' start as empty strings. Calling an instance member such as Length on the first two before
    ''' they are assigned throws, but on the other three it does not.
    ''' </summary>
    Dim mOffID1 As String
    Dim mOffID As String
    Dim mGroup As String = ""
    Dim mff As String = ""
    Dim fid As String = ""
    ''' <summary>
    ''' As Integer fields, mYear and MD_CK both start at 0 until a method sets them.
    ''' </summary>
    Dim mYear As Integer
    Dim MD_CK As Integer

    ''' <summary>
    ''' This is the public parameterless constructor. InitializeComponent must run here, ahead of
    ''' any code that touches a control field, because those WithEvents fields are otherwise still
    ''' Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only when disposing is True, which means an explicit Dispose
        ' call. It is skipped on the finalizer path, where managed objects must not be touched.
        ' The Nothing check covers a container that was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base Form disposal runs on both the explicit and the finalizer path, and it runs after
        ' the container has been released. Skipping this call would leave the form's own window
        ' handle and child controls undisposed.
        MyBase.Dispose(disposing)
    End Sub

End Class
