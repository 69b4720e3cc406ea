' Declares the shared state of an admin window: several separate OleDb connections, printer
' settings and counters, plus Win32 declarations for changing the default printer and registering
' for device-change notifications. The constructor only builds the designer controls, and Dispose
' releases them before the base form.
Imports System.Data.OleDb
Imports System.Net.Mail
Imports System
Imports System.Management

Imports System.Drawing.Printing


Partial Public Class Form_ADMIN
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Dim conexion As New OleDbConnection
    Dim conexionR As New OleDbConnection
    Dim conexionX As New OleDbConnection
    Dim conexionCONSULTA As New OleDbConnection
    Dim conexionCONSULTAR As New OleDbConnection
    Dim act01 As Boolean = True

    Dim instance As New PrinterSettings
    ''' <summary>
    ''' This field is initialized from a new PrinterSettings when the form is created, so it keeps
    ''' the default printer name from that moment even if SetDefaultPrinter changes it later.
    ''' </summary>
    Dim impresoraPre As String = instance.PrinterName
    Dim ticket_anterior As Integer = 0


    Dim iiz As Integer = -1
    Dim iix As Integer = -1
    
    'Espacio Imagen
    Dim espacio_necesario As Double = 0



    Dim ya_entro As Boolean = False
    Dim error1 As Boolean
    Dim primer_fecha, ultima_fecha As Date
    Dim hDevNotify As IntPtr

    Public Declare Function SetDefaultPrinter Lib "winspool.drv" Alias "SetDefaultPrinterA" (ByVal pszPrinter As String) As Boolean
    Private Declare Function RegisterDeviceNotification Lib "user32" Alias "RegisterDeviceNotificationA" (ByVal hRecipient As IntPtr, ByRef NotificationFilter As DEV_BROADCAST_DEVICEINTERFACE, ByVal Flags As UInteger) As IntPtr
    Private Declare Function UnregisterDeviceNotification Lib "user32" (ByVal Handle As IntPtr) As Boolean
    ''' <summary>
    ''' Windows reports a newly attached device as WM_DEVICECHANGE with DBT_DEVICEARRIVAL in wParam.
    ''' </summary>
    Const WM_DEVICECHANGE As Integer = &H219
    Const DBT_DEVICEARRIVAL As Integer = &H8000
    Const DBT_DEVTYP_DEVICEINTERFACE As UInteger = 5
    Const DEVICE_NOTIFY_WINDOW_HANDLE As UInteger = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The Finally block makes sure the base form is still disposed if disposing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
