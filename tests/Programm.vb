Imports System.Globalization
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts FrmMain once, as the program does, and gives the tests its default instance.
''' </summary>
Public Module Programm

    Public ReadOnly Property Hauptfenster As FrmMain
        Get
            Thread.CurrentThread.CurrentCulture = New CultureInfo("de-DE")
            Dim f As FrmMain = Global.HOAI50.My.MyProject.Forms.FrmMain
            If Not f.Visible Then f.Show()
            Application.DoEvents()
            Return f
        End Get
    End Property

End Module
