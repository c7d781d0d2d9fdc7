' Holds the main form's shared state as fields: one highlight colour per severity name, counters
' and status flags, strings for API calls and downloads, and decimal separators. The constructor
' builds the designer controls, and Dispose frees the designer's component container before the
' base form cleans up.
Imports System.Drawing.Printing
Imports System.Data.SqlClient

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Public cHighlightEmergency As Drawing.Color = Drawing.Color.DeepPink
    ''' <summary>
    ''' These colours are public and writable, so other code can change them at run time.
    ''' </summary>
    Public cHighlightAlert As Drawing.Color = Drawing.Color.Purple
    Public cHighlightCritical As Drawing.Color = Drawing.Color.Fuchsia
    Public cHighlightError As Drawing.Color = Drawing.Color.Red
    Public cHighlightWarning As Drawing.Color = Drawing.Color.DarkOrange
    Public cHighlightNotice As Drawing.Color = Drawing.Color.Blue
    Public cHighlightInformational As Drawing.Color = Drawing.Color.Green
    Public cHighlightDebugging As Drawing.Color = Drawing.Color.Gray

    Public cEnableSQLUpdating As Integer = 1

    ''' <summary>
    ''' ReadOnly fixes only the array reference; its elements can still be reassigned.
    ''' </summary>
    Public Shared ReadOnly cReleaseTypeDescription() As String = {"", " (RC)", " (Development)"}
    Public PlayerIndex As Integer = 0
    Public AppStatus As Integer = 1
    Public AppActionOnClose As Integer = 0
    Public PrintType As Integer = 0
    Public EditType As Integer = 0
    Public MultiPagesCount As Integer = 0
    Public InstallerFileName As String = ""
    Public DownloadedFileName As String = ""
    Public ResultsString As String = ""
    ''' <summary>
    ''' Starting at -1, unlike PlayerIndex's 0, means the two values differ at startup.
    ''' </summary>
    Public PreviousPlayerIndex As Integer = -1
    Public APIWebCall As String = ""
    Public APIWorkerResult As String = ""
    Public APITimeoutCount As Integer = 0
    Public APITask As Integer = 0
    Public APIOnline As Integer = 0
    ''' <summary>
    ''' The grid and input decimal separators start out different.
    ''' </summary>
    Dim sDecimalGrid As String = "."
    Dim sDecimalInput As String = ","
    Dim sZipFile As String = ""
    Dim MainPasswordString As String = ""
    Dim PrintCombinedGroup As Boolean = False
    Dim mRow As Integer = 0
    Dim newpage As Boolean = True

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are freed only on an explicit dispose, not from the finalizer.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Inside Finally, the base form is disposed even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
