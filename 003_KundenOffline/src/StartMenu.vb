' Declares the shared state of the StartMenu start form and one Windows API entry point. The state
' covers database, export and FTP paths, FTP and SMTP settings, print and screen-position values,
' default reference and notice texts, timer values and a barcode object. All fields are public
' instance members, so any code holding the form can read or change them. None is initialized
' here.
Imports System.Runtime.InteropServices
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.Threading
Imports System.Threading.Thread
Imports ADODB
Imports Lesnikowski.Barcode


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class StartMenu
    Inherits System.Windows.Forms.Form

    'Erforderlich für den Windows Form-Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These are typed As Object, so they are late-bound and hold whatever value is assigned.
    ''' </summary>
    Public DBName, DBPfad, ExpPfad, FtpPfad, Kunde As Object
    Public dbFile As String
    Public connect As String
    Public print1, print2, print3, MexNrAlt As String
    Public expl1, expl2, pod_sch As Integer
    ''' <summary>
    ''' Long in VB.NET is 64-bit, wider than Point's Integer coordinates.
    ''' </summary>
    Public posx, posy, DifX, DifY As Long
    Public NewPos As Point
    Public result As System.Windows.Forms.DialogResult
    Public AG_Nr, AG_Name As String
    Public akt_dat As Date
    Public SQL As String
    Public aend, aend_alt, aend_gen, TagAb, Lpu As Boolean
    Public sendnr_max As Integer
    Public LaufZeit As Integer
    Public VProd As String
    Public auft_ind As Object, akt_ind As Integer
    Public z_sch, v_sch, su_sch, empf_sch2, abh_sch2 As Boolean
    Public abhol As Boolean
    Public AbholBis As String
    ''' <summary>
    ''' Arrays stay Nothing until they are sized with ReDim or assigned.
    ''' </summary>
    Public knr() As String
    Public hkey As String
    Public Version As String
    Public ftp_u As String
    Public ftp_s As String
    Public ftp_p As String
    Public barcode As BaseBarcode
    Public SmtpServer As String
    Public SmtpUser As String
    Public SmtpAbs As String
    Public SmtpPassw As String
    Public SmtpPort As String
    Public SmtpSSL As Boolean
    Public TextVor() As String
    Public TextNach() As String
    Public TextVor_e() As String
    Public TextNach_e() As String
    Public Std_Ref1 As String
    Public Std_Ref2 As String
    Public Std_Inhalt As String
    Public Std_NotKur As String
    Public Std_NotEmpf As String
    Public Std_Zustell As String
    Public Std_Zoll As String
    Public TimeInt As Integer
    Public TimerZ As Integer
    Public Std_ZPersZu As Boolean



    ''' <summary>
    ''' Binds to kernel32's SetProcessWorkingSetSize; passing -1 for both sizes asks Windows to trim
    ''' the process working set.
    ''' </summary>
    Private Declare Function SetProcessWorkingSetSize Lib "kernel32.dll" (ByVal hProcess As IntPtr, ByVal dwMinimumWorkingSetSize As Int32, ByVal dwMaximumWorkingSetSize As Int32) As Int32


End Class
