Imports System.Globalization
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts FrmMain once, as the program does, and gives the tests its default instance.
''' </summary>
Public Module Programm

    ''' <summary>The main window with a new calculation in the edition it is in.</summary>
    Public ReadOnly Property Hauptfenster As FrmMain
        Get
            Thread.CurrentThread.CurrentCulture = New CultureInfo("de-DE")
            Dim f As FrmMain = Global.HOAI50.My.MyProject.Forms.FrmMain
            If Not f.Visible Then f.Show()
            f.mnuNeu.PerformClick()
            Application.DoEvents()
            Return f
        End Get
    End Property

    ''' <summary>The first table with the given zone (0-based), rate (cbxhonorarsatz index) and input value.</summary>
    Public Function Rechnen(ByVal Zone As Integer, ByVal Satz As Integer, ByVal Wert As String) As FrmMain
        Dim f As FrmMain = Hauptfenster
        f.cbxHonorarzone.SelectedIndex = Zone
        f.cbxhonorarsatz.SelectedIndex = Satz
        f.txtEingangsangabe.Text = Wert
        Return f
    End Function

End Module

''' <summary>
''' Answers the next open form of the given type while the test's action runs: with Antwort, or
''' by closing it; keeps its title and, for a message box, its text.
''' </summary>
Public Class Dialogantwort
    Implements IDisposable

    Public Titel As String
    Public Meldung As String
    Private ReadOnly Typ As String
    Private ReadOnly Antwort As Action(Of Form)
    Private WithEvents Uhr As New System.Windows.Forms.Timer With {.Interval = 100, .Enabled = True}

    Public Sub New(ByVal kTyp As String, Optional ByVal kAntwort As Action(Of Form) = Nothing)
        Typ = kTyp
        Antwort = If(kAntwort, Sub(form) form.Close())
    End Sub

    Private Sub Uhr_Tick(sender As Object, e As EventArgs) Handles Uhr.Tick
        For Each form As Form In Application.OpenForms
            If form.GetType().Name = Typ Then
                Uhr.Enabled = False
                Titel = form.Text
                Meldung = CStr(form.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)?.GetValue(form))
                Antwort(form)
                Return
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Uhr.Dispose()
    End Sub
End Class
