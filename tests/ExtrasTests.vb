Imports System.IO
Imports System.Net
Imports System.Net.Sockets

Public Class ExtrasTests

    ''' <summary>Clicks the button with the given text on an open form.</summary>
    Private Shared Sub Klicken(ByVal Form As Form, ByVal Text As String)
        ' A breadth-first walk: the list grows while it is indexed, and the loop ends once the
        ' index catches up with the count, having visited every nested control.
        Dim alle As New List(Of Control)({Form})
        For i As Integer = 0 To Integer.MaxValue
            If i >= alle.Count Then Exit For
            alle.AddRange(alle(i).Controls.Cast(Of Control)())
        Next
        ' First throws when no button carries the text, so a renamed button fails the test here.
        alle.OfType(Of Button)().First(Function(b) b.Text = Text).PerformClick()
    End Sub

    <Fact>
    Public Sub OptionenOkUndAbbrechen()
        Dim f As FrmMain = Hauptfenster
        Using antwort As New Dialogantwort("Form", Sub(form)
                                                       ' The rate is changed while the options dialog is
                                                       ' open. OK keeps it, and a new calculation then
                                                       ' shows 7,00 %.
                                                       Global.HOAI50.My.Settings.Mehrwertsteuersatz = 0.07
                                                       Klicken(form, "OK")
                                                   End Sub)
            f.mnuOptionen.PerformClick()
        End Using
        f.mnuNeu.PerformClick()
        Assert.Equal("7,00 %", f.txtMehrwertsteuersatz.Text)
        Using antwort As New Dialogantwort("Form", Sub(form)
                                                       Global.HOAI50.My.Settings.Mehrwertsteuersatz = 0.5
                                                       Klicken(form, "Abbrechen")
                                                   End Sub)
            f.mnuOptionen.PerformClick()
        End Using
        ' Cancel is expected to undo the 0,5 set during the dialog, leaving 0,07.
        Assert.Equal(0.07, Global.HOAI50.My.Settings.Mehrwertsteuersatz)
        ' The usual 19 % is saved back for later tests.
        Global.HOAI50.My.Settings.Mehrwertsteuersatz = 0.19
        Global.HOAI50.My.Settings.Save()
    End Sub

    <Fact>
    Public Sub EinstellungenUeberstehenSpeichernUndNeuLaden()
        Global.HOAI50.My.Settings.NKvH = 2
        Global.HOAI50.My.Settings.Save()
        Global.HOAI50.My.Settings.Reload()
        ' ShowFrmHonorartafel is compared with the string "True", and NKvH with a Short, matching
        ' the types the settings return after Reload.
        Assert.Equal("True", Global.HOAI50.My.Settings.ShowFrmHonorartafel)
        Assert.Equal(2S, Global.HOAI50.My.Settings.NKvH)
        Global.HOAI50.My.Settings.NKvH = 1
    End Sub

    ''' <summary>
    ''' Serves a copy of the update server's stand-in with the given version by
    ''' python3 -m http.server on a free port of 127.0.0.1, and points the setting at it.
    ''' </summary>
    Private Shared Function Updateserver(ByVal Version As String) As Process
        ' A fresh folder per call via a GUID keeps a served version.txt from one call out of the
        ' next.
        Dim ordner As String = Path.Combine(Path.GetTempPath(), "HOAI50-Update-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(ordner)
        File.WriteAllText(Path.Combine(ordner, "version.txt"), Version)
        ' Port 0 makes the system pick a free port; the listener is stopped so python3 can bind
        ' it.
        Dim frei As New TcpListener(IPAddress.Loopback, 0)
        frei.Start()
        Dim port As Integer = CType(frei.LocalEndpoint, IPEndPoint).Port
        frei.Stop()
        ' Output is redirected so the server's request log stays out of the test output.
        Dim server As Process = Process.Start(New ProcessStartInfo("python3", "-m http.server " & port & " --bind 127.0.0.1 --directory " & ordner) With {.UseShellExecute = False, .RedirectStandardError = True, .RedirectStandardOutput = True})
        Global.HOAI50.My.Settings.HOAIUpdateServer = "http://127.0.0.1:" & port & "/"
        ' Polls up to 50 times with 100 ms pauses, about 5 seconds, until the server accepts a
        ' connection; if it never does, the server is returned anyway.
        For i As Integer = 1 To 50
            Try
                Using verbindung As New TcpClient("127.0.0.1", port)
                End Using
                Exit For
            Catch ex As SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
        Return server
    End Function

    <Fact>
    Public Sub WebUpdateAktuellNeuerUndUnerreichbar()
        Dim f As FrmMain = Hauptfenster
        Dim meldungen As New List(Of String)
        For Each version As String In {"5.0.0.0", "5.1.0.0"}
            Using server As Process = Updateserver(version), antwort As New Dialogantwort("MessageBoxForm")
                f.tsbWebUpdate.PerformClick()
                ' The message box is already closed when the click returns, so the server is no
                ' longer needed.
                server.Kill()
                meldungen.Add(antwort.Meldung)
            End Using
        Next
        ' Nothing is expected to answer on port 1, which gives the unreachable message.
        Global.HOAI50.My.Settings.HOAIUpdateServer = "http://127.0.0.1:1/"
        Using antwort As New Dialogantwort("MessageBoxForm")
            f.mnuWebUpdate.PerformClick()
            meldungen.Add(antwort.Meldung)
        End Using
        Global.HOAI50.My.Settings.HOAIUpdateServer = "http://127.0.0.1:8000/"
        Assert.Equal("Sie verwenden die aktuelle Version 5.0.0.0.", meldungen(0))
        Assert.Equal("Die Version 5.1.0.0 ist verfügbar. Jetzt herunterladen und installieren?", meldungen(1))
        Assert.StartsWith("Der Update-Server ist nicht erreichbar", meldungen(2))
    End Sub

    <Fact>
    Public Sub RegistrierungWirdAbgelehntLeereEingabeTutNichts()
        Dim f As FrmMain = Hauptfenster
        For Each eingabe As String In {"ABCD-1234-EFGH", ""}
            Using schluessel As New Dialogantwort("Form", Sub(form)
                                                              ' The key form has exactly one TextBox; Single
                                                              ' throws otherwise.
                                                              form.Controls.OfType(Of TextBox)().Single().Text = eingabe
                                                              Klicken(form, "OK")
                                                          End Sub), meldung As New Dialogantwort("MessageBoxForm")
                f.mnuRegistrieren.PerformClick()
                Assert.Equal("Produktregistrierung", schluessel.Titel)
                If eingabe = "" Then
                    ' An empty key is expected to show no message box at all, so Meldung stays
                    ' Nothing.
                    Assert.Null(meldung.Meldung)
                Else
                    Assert.Equal("Der Registrierschlüssel ist ungültig. Das Programm bleibt unregistriert.", meldung.Meldung)
                End If
            End Using
        Next
    End Sub

    <Fact>
    Public Sub HilfeUndHOAITexteErreichenDenBetrachter()
        Dim f As FrmMain = Hauptfenster
        Dim protokoll As String = Path.Combine(Path.GetTempPath(), "HOAI50-Betrachter.log")
        Dim betrachter As String = Path.Combine(Path.GetTempPath(), "HOAI50-Betrachter.sh")
        ' The script appends its arguments to the log, one line per launch, so each help or text
        ' call can be read back.
        File.WriteAllText(betrachter, "#!/bin/sh" & vbLf & "echo ""$@"" >> " & protokoll & vbLf)
        Process.Start("chmod", "+x " & betrachter).WaitForExit()
        ' The old log is deleted so that three lines mean three launches from this run.
        File.Delete(protokoll)
        Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", betrachter)
        f.mnuHilfe.PerformClick()
        f.mnuHOAI2021.PerformClick()
        f.mnuHOAI2002.PerformClick()
        ' The viewer starts in its own process, so the log is polled for up to about 5 seconds.
        For i As Integer = 1 To 50
            If File.Exists(protokoll) AndAlso File.ReadAllLines(protokoll).Length = 3 Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Dim aufrufe() As String = File.ReadAllLines(protokoll)
        Assert.Contains(aufrufe, Function(a) a.EndsWith(Path.Combine("Hilfe", "Hilfe.html")))
        Assert.Contains("https://www.gesetze-im-internet.de/hoai_2013/", aufrufe)
        Assert.Contains("https://www.buzer.de/gesetz/6733/", aufrufe)
    End Sub

    <Fact>
    Public Sub Info()
        Dim f As FrmMain = Hauptfenster
        Using meldung As New Dialogantwort("MessageBoxForm")
            f.tsbInfo.PerformClick()
            Assert.Equal("HOAI-Honorarrechner" & vbCrLf & "Version 5.0.0.0" & vbCrLf & "Copyright © 2021", meldung.Meldung)
        End Using
    End Sub

End Class
