' Holds the program's shared state and general helpers as module-level members that every form can
' reach. The calculation object (built from the HOAIAusgabe setting), the RechnerForm, Protection
' and Sonderedition instances are created with the module, while the table, zone and phase fields
' start as Nothing. The helpers parse formatted amounts, check for administrator rights, start
' elevated processes and pick a number format.
Imports System.Security.Principal
Imports System.Runtime.InteropServices
Imports System.Diagnostics
Imports System.Runtime.ConstrainedExecution
Imports System.Text
Imports System.Security.Cryptography.X509Certificates
Imports System.Runtime.CompilerServices


Module Standard

    Public MyHonorartafel As HoaiLib.Honorartafel
    Public MyHonorarzone As HoaiLib.Honorarzone
    Public MyHonorarberechnung As New HoaiLib.Honorarberechnung(My.Settings.HOAIAusgabe)
    Public MyLeistungsphase As HoaiLib.Leistungsphase


    Public MyRechnerForm As New RechnerForm

    Public MyProtection As New Protection
    Public MySonderedition As New Sonderedition

    Public Class Win32

        Friend Declare Auto Function SendMessage Lib "user32.dll" (ByVal hWnd As IntPtr, _
ByVal msg As UInteger, ByVal sparam As UInteger, _
ByVal lparam As UInteger) As UInteger

        Friend Const BCM_SETSHIELD As Integer = &H160C

    End Class


    Public Declare Auto Function GetLongPathName Lib "kernel32.dll" (
                                   ByVal ShortPath As String,
                                   ByVal LongPath As StringBuilder,
                                   ByVal Bufflen As Integer
                               ) As Integer


    ''' <summary>
    ''' Strips currency, percent and unit suffixes, then treats dots as thousands separators and the
    ''' comma as the decimal mark before Val: "1.234,56 €" becomes "1234.56 " and yields 1234.56,
    ''' while "1.5" yields 15.
    ''' </summary>
    Public Function GetValFromString(ByVal MyString As String) As Double

        MyString = Replace(MyString, "€", "")
        MyString = Replace(MyString, "DM", "")
        MyString = Replace(MyString, "%", "")
        MyString = Replace(MyString, "ha", "")
        MyString = Replace(MyString, "VE", "")
        MyString = Replace(MyString, ".", "")
        MyString = Replace(MyString, ",", ".")

        GetValFromString = Val(MyString)


    End Function
    Function UserIsAdmin() As Boolean
        Dim mWindowsPrincipal As WindowsPrincipal = CType(My.User.CurrentPrincipal, WindowsPrincipal)

        If mWindowsPrincipal.IsInRole(WindowsBuiltInRole.Administrator) = False Then
            UserIsAdmin = False
        Else
            UserIsAdmin = True
        End If


    End Function
    Public Function StartProcessAsAdmin(ByVal fileName As String, ByVal arguments As String) As System.Diagnostics.Process
        Try
            Dim startInfo As New ProcessStartInfo(fileName, arguments)

            ' This indicates running as administrator
            If System.Environment.OSVersion.Version.Major >= 6 Then
                startInfo.Verb = "runas"
            End If

            Return System.Diagnostics.Process.Start(startInfo)
        Catch e As Exception
            MsgBox("Bitte wiederholen Sie den Vorgang als Administrator", MsgBoxStyle.Exclamation, My.Resources.MsgProgrammDialog)
            End
        End Try
    End Function
    Function IsAdmin() As Boolean
        IsAdmin = My.User.IsInRole(ApplicationServices.BuiltInRole.Administrator)

    End Function

    ''' <summary>
    ''' Format string chosen by the NKvH decimal places: 0, 1 or 2 digits, with any other value
    ''' falling back to one digit.
    ''' </summary>
    Public Function VhFormat() As String
        Select Case MyHonorarberechnung.NKvH
            Case 0
                Return "#,##0"
            Case 1
                Return "#,##0.0"
            Case 2
                Return "#,##0.00"
            Case Else
                Return "#,##0.0"
        End Select
    End Function

End Module
