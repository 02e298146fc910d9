' Start menu form that keeps the shared state other parts of the class use: one ADODB connection
' with a recordset per table, an SFTP session, lookup arrays and mode flags.
Partial Public Class StartMenu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' VB array bounds are upper indexes, so su1 has 111 slots (0 to 110) and su2 has 1001, and the
    ''' suind arrays match those sizes.
    ''' </summary>
    Public su1(110), su2(1000) As String
    Public suind1(110), suind2(1000) As Integer
    Public mcl As New sftp.SftpSession
    ''' <summary>
    ''' Index 0 is empty, so day numbers 1 (So) to 7 (Sa) index the array directly.
    ''' </summary>
    Public wt() As String = {"", "So", "Mo", "Di", "Mi", "Do", "Fr", "Sa"}
    Public conDb As New ADODB.Connection
    Public PLZTab As New ADODB.Recordset
    Public AuftTab As New ADODB.Recordset
    Public AbholTab As New ADODB.Recordset
    Public PackstTab As New ADODB.Recordset
    Public DelPack As New ADODB.Recordset
    Public EAdTab As New ADODB.Recordset

    Public VersTab As New ADODB.Recordset
    Public DBVTab As New ADODB.Recordset
    Public rs2 As New ADODB.Recordset
    Public LKZTab As New ADODB.Recordset
    Public LaenderKz As db_auf_off.LaenderKzDataTable
    ''' <summary>
    ''' Starts out matching any Name1 value.
    ''' </summary>
    Public EAdrFilt As String = "(Name1 LIKE '*') "
    Public KundNr(20), KundName(20) As String
    Dim TabPageAb(1) As TabPage
    Dim anzkundnr As Integer = 0
    Public AbsInd As Integer = 0
    Public demo As Boolean = False
    Public posi As Boolean = False
    Public ImpAuto As Boolean = False
    Public p_error As Boolean = False
    Public DbUpd As Boolean = False
    Public DBVersion As String = "2.5"

    Public Sub New()
        InitializeComponent()
        ELDEDEXNr = MEXNr
        LaenderKz = Db_auf_off.LaenderKz
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Designer components are released only on an explicit Dispose, not from the finalizer.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
