' Holds the main form's shared state for printing, MD5 hashing, encryption and file naming, and
' builds its designer controls; Option Compare Text makes = and Like comparisons in this file
' ignore case.
Option Compare Text
Imports System
Imports System.IO
Imports System.Data.OleDb
Imports System.Math
Imports System.Object
Imports System.Drawing
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Web
Imports System.Windows.Forms
Imports System.Security.Cryptography
Imports KellermanSoftware
Partial Public Class frmMain

    Private objStreamToPrint As StreamReader
    Private objPrintFont As Font
    ''' <summary>
    ''' Starts as the running executable's own path.
    ''' </summary>
    Private strFileName As String = Application.ExecutablePath

    Dim Hasher As New MD5CryptoServiceProvider
    Public encrypt As New KellermanSoftware.NetEncryptionLibrary.Encryption
    ''' <summary>
    ''' The "*.*" wildcard matches any file name with any extension.
    ''' </summary>
    Public FileName As String = "*.*"
    Public ShowBool As Boolean
    Private Property PrinterPresent As Boolean
#Region "Constructor"
    ''' <summary>
    ''' InitializeComponent must run first so that the designer's controls exist before any later
    ''' setup uses them.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

#End Region

End Class
