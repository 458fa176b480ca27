' Declares the controls and per-instance state of a Windows Forms window, and releases its
' component container when it is disposed. The constructor calls InitializeComponent to build the
' controls, so the control fields are only ready after construction finishes. Some state fields
' start as Nothing and others start with explicit values, so code that reads them must allow for
' both.
Imports System.IO


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPatFile
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base form's Dispose still runs even if disposing the
        ' component container throws, so the window handle and base resources are always released.
        Try
            ' The container is disposed only on explicit disposal (disposing True), not from a
            ' finalizer, where other managed objects may already be gone; the IsNot Nothing check
            ' covers the field never having been assigned.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Calling the base Dispose last keeps the required order: first this form's own
            ' components, then the Form's resources.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to these controls' events through Handles clauses, and Friend
    ''' exposes them to the rest of the assembly; each field stays Nothing until InitializeComponent
    ''' assigns it.
    ''' </summary>
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtZip As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtInsurance As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cmbInsurance As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmbReferral As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents cmbGroup As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbGroupBy As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents ofdPatientPhoto As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' Inside this class the unqualified name Err refers to this ErrorProvider field, not to the
    ''' Visual Basic Err object, so that object has to be written as Microsoft.VisualBasic.Err here.
    ''' </summary>
    Friend WithEvents Err As System.Windows.Forms.ErrorProvider
    Friend WithEvents PatLastName As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents pPoss As System.Windows.Forms.Panel
    Friend WithEvents gridResult As System.Windows.Forms.DataGridView
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Cmbgraph As System.Windows.Forms.ComboBox
    Friend WithEvents cmdgr As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents lb1 As System.Windows.Forms.Label
    Friend WithEvents cmbgrpat As System.Windows.Forms.ComboBox
    Friend WithEvents txtoccupation As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents txtemployeer As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents cmbmarital As System.Windows.Forms.ComboBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents txtState As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Dtto As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Dtfrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents txtCompanyNo As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents txtSSN As System.Windows.Forms.TextBox
    Friend WithEvents PicDeleteEthnic As System.Windows.Forms.PictureBox
    Friend WithEvents PicAddNewEthnic As System.Windows.Forms.PictureBox
    Friend WithEvents PicDeleteDesease As System.Windows.Forms.PictureBox
    Friend WithEvents PicAddNewDisease As System.Windows.Forms.PictureBox
    Friend WithEvents PnlEthnic As System.Windows.Forms.Panel
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents txtEthnic As System.Windows.Forms.TextBox
    Friend WithEvents PnlDisease As System.Windows.Forms.Panel
    Friend WithEvents Disease As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents cmdAdd As System.Windows.Forms.Button
    Friend WithEvents txtdisease As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Panal1 As System.Windows.Forms.Panel
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents cmbrec As System.Windows.Forms.ComboBox
    Friend WithEvents cmbpn As System.Windows.Forms.ComboBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents txtInsPlan As System.Windows.Forms.TextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents txtSchools As System.Windows.Forms.TextBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents CmbOtherStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Cmbrelation As System.Windows.Forms.ComboBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label

    ''' <summary>
    ''' As a public Integer with no initializer, patientId starts at 0 until some caller assigns it.
    ''' </summary>
    Public patientId As Integer
    ''' <summary>
    ''' The seven public firstLoad counters all start at 0 and can be set from outside the form.
    ''' </summary>
    Public firstLoad1 As Integer
    Public firstLoad2 As Integer
    Public firstLoad3 As Integer
    Public firstLoad4 As Integer
    Public firstLoad5 As Integer
    Public firstLoad6 As Integer
    Public firstLoad7 As Integer

    ''' <summary>
    ''' ImagePath, SCond and SelectQ1 have no initializer, so they are Nothing rather than empty
    ''' until assigned, and string calls made on them before then would throw.
    ''' </summary>
    Private ImagePath As String
    Private SCond As String
    Private SelectQ1 As String
    ''' <summary>
    ''' FLoad is the only Boolean here that starts True; clickS below starts False.
    ''' </summary>
    Private FLoad As Boolean = True
    Private NameS As Integer

    Private clickS As Boolean = False
    Private imageCell As String = ""
    ''' <summary>
    ''' ClearI and NoName are Bytes, so they only hold 0 to 255. With default overflow checking,
    ''' assigning 255 + 1 back to one of them raises OverflowException.
    ''' </summary>
    Private ClearI As Byte = 0
    Private groupType As Integer = 0
    Private NoName As Byte = 0
    ''' <summary>
    ''' Dim at class level makes these fields Private. The base directory is read once, during
    ''' construction, when field initializers run.
    ''' </summary>
    Dim patpath As String = System.AppDomain.CurrentDomain.BaseDirectory
    Dim imgname As String = ""
    ''' <summary>
    ''' Because System.IO is imported, an unqualified Path inside this class means this String
    ''' field, so the System.IO.Path class must be written in full here.
    ''' </summary>
    Dim Path As String = ""

    ''' <summary>
    ''' Field initializers run before this body, so patpath, the flags and the other initialized
    ''' fields already hold their values when InitializeComponent creates the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
