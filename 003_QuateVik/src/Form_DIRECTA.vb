' Declares the designer half of a Windows Forms window: its WithEvents control fields, two OleDb
' connections, date and time fields, and a DataTable with its adapter. The constructor calls
' InitializeComponent, so the control fields are only set once construction has run. Dispose frees
' the components container only when disposing is true, and hands off to the base form in every
' case.
Imports System.DateTime

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form_DIRECTA
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring these WithEvents means any handler written with a Handles clause attaches when the
    ''' field is assigned and detaches if it is reassigned.
    ''' </summary>
    Friend WithEvents tt03 As System.Windows.Forms.Label
    Friend WithEvents tt02 As System.Windows.Forms.Label
    Friend WithEvents tt01 As System.Windows.Forms.Label
    Friend WithEvents tt_TODOx As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Button50 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox_BUSCAR As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DataGridView_PRECIOS As System.Windows.Forms.DataGridView
    Friend WithEvents ListBox_PZ As System.Windows.Forms.ListBox
    Friend WithEvents ListBox_TOTAL As System.Windows.Forms.ListBox
    Friend WithEvents ListBox_EXISTENCIA As System.Windows.Forms.ListBox
    Friend WithEvents ListBox_TICKET As System.Windows.Forms.ListBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label

    ''' <summary>
    ''' The two connections are separate objects created with each form instance and built with no
    ''' connection string, so one must be set before either is opened.
    ''' </summary>
    Dim conexionMM As New OleDb.OleDbConnection
    Public num_ticketX As String
    Public num_ticketDB As Integer

    Dim conexion As New OleDb.OleDbConnection
    '-----------FECHA
    Dim unavez As Boolean = True
    Public fecha_hoy As Date
    Public hora_hoy As Integer
    Public minuto_hoy As Integer
    Public hora As String
    Public listado1 As Integer = 0
    ''' <summary>
    ''' Both start as Nothing and must be assigned before use.
    ''' </summary>
    Public tabla As DataTable
    Public adaptador As OleDb.OleDbDataAdapter
    Public buscar77 As String
    Public hora11 As String
    Private salida_directa As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure MyBase.Dispose still runs even if disposing the container
        ' throws.
        Try
            ' When disposing is False, as on the finalizer path, the managed container is left
            ' alone; the Nothing check skips it when no container was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
