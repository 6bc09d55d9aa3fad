' Declares the designer-generated main form along with private per-form state: login retry count
' and failure time, reading values held as strings, instrument and operator details, paging
' indices, raw-data flags, and backup and logoff settings.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents UserMinimumChar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UserLogoutTime As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Declared as Byte, so the count stays within 0–255; with VB's default overflow checking,
    ''' incrementing past 255 raises an OverflowException.
    ''' </summary>
    Private LoginRetry As Byte
    Private LoginFailedTime As DateTime
    ''' <summary>
    ''' The readings are kept as String rather than numbers, so any arithmetic or comparison on them
    ''' needs parsing first.
    ''' </summary>
    Private ReadingnD As String
    Private ReadingBrix As String
    Private ReadingUserScale As String
    Private UserScaleName As String
    Private TempValue As String
    Private ReadingDT As DateTime
    Private TestName As String
    Private InstrumentLocation As String
    Private InstrumentModel As String
    Private InstrumentSrNo As String
    Private OperatorName As String
    Private OperatorFullName As String
    Private OperatorLocation As String
    Private SelectedInstrument As Short
    Private SelectedUser As Short
    Private BatchNo As String
    Private JobRef As String
    Private InstrumentTag As String
    Private SampleName As String
    Private SelectedScale As String
    Private PageIndex As Integer
    Private ReviewIndex As Integer
    Private AuditIndex As Integer
    Private PageIndexReview As Integer
    ''' <summary>
    ''' The flag is kept apart from the text below, so whether data arrived is recorded
    ''' independently of the content of RawDataRead.
    ''' </summary>
    Private RawDataReceived As Boolean
    Private RawDataRead As String
    Private iAutoBackupTime As Integer
    Private dtBackupDate As DateTime
    Private iLogOffTime As Integer
    Private strBackupPath As String
End Class
