' Holds the editor's process-wide settings and state as shared module fields, along with
' structures for colors, fonts, window position and keywords, and the message identifier
' enumeration. The module is Friend, so any code in the assembly reads and writes these fields
' directly, and their values last for the life of the process. A separate class turns an unhandled
' UI-thread exception into a report dialog listing the exception details and component versions.
' It exits the application when the user chooses Abort or when the report itself cannot be shown.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Friend Module modPublic

    Public UserTimeout As Integer = 1000
    Public UserColor As t_COLOR

    ' User interface
    Public UserInterface As String = "?"
    Public UserInterfaceAddress As Byte = 0
    Public UserIPAddress As String = ""
    Public UserIPPort As Integer = 0
    Public UserIPProtocol As String = "TCP"
    Public UserCOMSettings As String = ""

    Public UserIPEnabled As Boolean = False
    Public UserUSBEnabled As Boolean = True

    Public UserHostName As String = ""
    Public UserDNSEnabled As Boolean = False

    Public UserIOServer As String = ""

    Public UserAutoCenabled As Boolean = True

    'User Properties
    Public UserPath As String
    ''' <summary>
    ''' Declares an upper bound of 4, so the array holds five entries, indices 0 through 4.
    ''' </summary>
    Public UserRecentFile(4) As String
    Public UserPosition As t_POSITION
    Public UserFont As t_FONT
    Public UserZoom As Integer

    Public Structure t_COLOR
        Dim Back As System.Drawing.Color
        Dim Fore As System.Drawing.Color
        Dim I As System.Drawing.Color
        Dim O As System.Drawing.Color
        Dim V As System.Drawing.Color
        Dim VField As System.Drawing.Color
        Dim Comment As System.Drawing.Color
        Dim Define As System.Drawing.Color
        Dim Keyword As System.Drawing.Color
    End Structure

    Public Structure t_FONT
        Dim Name As String
        Dim Size As Single
        Dim Style As System.Drawing.FontStyle
    End Structure

    ''' <summary>
    ''' Stores the window bounds together with two splitter values.
    ''' </summary>
    Public Structure t_POSITION
        Dim Top As Integer
        Dim Left As Integer
        Dim Width As Integer
        Dim Height As Integer
        Dim SplitH As Integer
        Dim SplitV As Integer
    End Structure

    Public Testing As Boolean = False
    Public Leaving As Boolean = False
    Public Prototype As Boolean = False
    Public EndOfLineTesting As Boolean = False
    Public AutoProgram As Boolean = False

    Public AutoCompleteList As New List(Of String)

    Public defList As New List(Of String)

    Public Structure t_KEYWORD
        Dim sKey As String
        Dim lKey As Integer
    End Structure

    ''' <summary>
    ''' Each element pairs a string with an integer. KeywordNum is kept apart from the array's own
    ''' length.
    ''' </summary>
    Public Keyword() As t_KEYWORD
    Public KeywordNum As Integer

    Public EQUFileName As String

#Region "LMsgNum enumerator"
    ''' <summary>
    ''' Members number from 0 upward in declaration order, so LMSG_FIRST is 0 and LMSG_LAST is 40.
    ''' Inserting a member shifts every later value.
    ''' </summary>
    Public Enum LMsgNum
        LMSG_FIRST
        LMSG_SHOW_COMPILE_RESULT
        LMSG_HIDE_COMPILE_RESULT
        LMSG_SHOW_RESOURCES
        LMSG_HIDE_RESOURCES
        LMSG_EQUFILE
        LMSG_INSERT
        LMSG_OVERWRITE
        LMSG_LINE
        LMSG_SUBSTITUTION
        LMSG_SUBSTITUTIONS
        LMSG_SAVEFILE
        LMSG_PRINTERROR
        LMSG_PDFERROR
        LMSG_CONNECTION_CLOSED
        LMSG_CONNECTION_OPEN
        LMSG_WAITING
        LMSG_CONNECTION_SUSPENDED
        LMSG_RESOLVING_HOST
        LMSG_HOST_RESOLVED
        LMSG_CONNECTING
        LMSG_CONNECTED
        LMSG_CLOSED_BY_REMOTE
        LMSG_HOST_UNREACHABLE
        LMSG_TEXTNOTFOUND
        LMSG_FIND
        LMSG_NOTCONNECTED
        LMSG_COMPILEOK
        LMSG_COMPILEKO
        LMSG_PASTEERROR
        LMSG_DCPIDEFILE
        LMSG_ENABLED
        LMSG_DISABLED
        LMSG_THRESHOLD
        LMSG_SHUTTER
        LMSG_AUTOREGULATION
        LMSG_SHOW_HINTS
        LMSG_HIDE_HINTS
        LMSG_HIDE_DEFINES
        LMSG_SHOW_DEFINES
        LMSG_LAST
    End Enum
#End Region

End Module

Friend Class ThreadExceptionHandler

    ''' <summary>
    ''' The signature matches the Application.ThreadException event, so the handler can be attached
    ''' to exceptions raised on the UI thread.
    ''' </summary>
    Public Sub Application_ThreadException(ByVal sender As Object, ByVal e As System.Threading.ThreadExceptionEventArgs)
        Try
            Dim result As DialogResult = ShowThreadExceptionDialog(e.Exception)
            ' Exits the program when the user clicks Abort.
            If (result = DialogResult.Abort) Then
                Windows.Forms.Application.Exit()
            End If
        Catch
            Try
                MessageBox.Show("Fatal Error", "Fatal Error", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Finally
                Windows.Forms.Application.Exit()
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Builds the report text into the form's rich text box, then returns the result of
    ''' ShowDialogForm. The caller ends the program only when that result is Abort.
    ''' </summary>
    Private Function ShowThreadExceptionDialog(ByVal ex As System.Exception) As DialogResult
        Dim errorForm As New frmErrorHandler

        errorForm.rtbError.Text = "Unhandled Exception: " + ex.Message & vbCrLf
        errorForm.rtbError.Text &= "Source :" + ex.Source & vbCrLf
        errorForm.rtbError.Text &= "Type :" + ex.GetType.ToString + vbCrLf & vbCrLf

        errorForm.rtbError.Text &= "Stack Trace:" & vbCrLf
        errorForm.rtbError.Text &= ex.StackTrace & vbCrLf & vbCrLf

        errorForm.rtbError.Text &= "Program version:" & vbCrLf
        errorForm.rtbError.Text &= "  LorbeTro:    " & Application.ProductVersion & vbCrLf
        ' These lines read the shared Version members of other components. An exception raised
        ' here reaches the caller's Catch and ends the application.
        errorForm.rtbError.Text &= "  DXPDriver:  " & DXPDriver.clsDriver.Version & vbCrLf
        errorForm.rtbError.Text &= "  LorvoNia: " & LorvoNia.clsCompiler.Version & vbCrLf
        errorForm.rtbError.Text &= "  Program:    " & Program.clsProgram.Version & vbCrLf
        errorForm.rtbError.Text &= "  Supervisor: " & Supervisor.clsSupervisor.Version & vbCrLf
        errorForm.rtbError.Text &= "  Diagnostic: " & Diagnostic.clsDiagnostic.Version & vbCrLf & vbCrLf
        errorForm.rtbError.Text &= "Running on:" & vbCrLf
        ' Environment.Version gives the version of the running common language runtime.
        errorForm.rtbError.Text &= "  " & Environment.OSVersion.VersionString & vbCrLf
        errorForm.rtbError.Text &= "  Microsoft Framework " & Environment.Version.ToString & vbCrLf
        Return ShowDialogForm(CType(errorForm, Form), "LorbeTro")
    End Function

End Class
