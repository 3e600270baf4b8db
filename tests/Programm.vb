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
''' Closes the next message box while the test's action runs, and keeps its title.
''' </summary>
Public Class Meldung
    Implements IDisposable

    Public Text As String
    Private WithEvents Uhr As New System.Windows.Forms.Timer With {.Interval = 100, .Enabled = True}

    Private Sub Uhr_Tick(sender As Object, e As EventArgs) Handles Uhr.Tick
        For Each form As Form In Application.OpenForms
            If form.GetType().Name = "MessageBoxForm" Then
                Text = form.Text
                form.Close()
                Return
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Uhr.Dispose()
    End Sub
End Class
