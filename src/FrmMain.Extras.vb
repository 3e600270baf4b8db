Imports System.Configuration
Imports System.IO
Imports System.Net

Partial Public Class FrmMain

    ''' <summary>The help page the HelpProviders and ? › Hilfe open.</summary>
    Private ReadOnly Property Hilfedatei As String
        Get
            ' The help page is looked up beside the executable, in the Hilfe subfolder.
            Return Path.Combine(My.Application.Info.DirectoryPath, "Hilfe", "Hilfe.html")
        End Get
    End Property

    ''' <summary>
    ''' Points the HelpProviders at the help page and offers Web-Update only where the edition
    ''' allows it.
    ''' </summary>
    Private Sub ExtrasEinrichten()
        For Each hilfe As HelpProvider In {HelpProvider1, HelpProvider2, HelpProvider3, HelpProvider4, HelpProvider5}
            hilfe.HelpNamespace = Hilfedatei
        Next
        ' Menu entry and toolbar button are hidden together, so neither path can start the update.
        mnuWebUpdate.Visible = MySonderedition.AllowWebUpdate
        tsbWebUpdate.Visible = MySonderedition.AllowWebUpdate
    End Sub

    ''' <summary>
    ''' Edits the settings in a PropertyGrid; OK saves them and the calculation follows those that
    ''' apply to it, Abbrechen puts the old values back.
    ''' </summary>
    Private Sub MnuOptionen_Click(sender As Object, e As EventArgs) Handles mnuOptionen.Click
        ' The PropertyGrid writes each edit straight into My.Settings. This snapshot is the only
        ' way back when the user cancels.
        Dim vorher As Dictionary(Of String, Object) = My.Settings.PropertyValues.Cast(Of SettingsPropertyValue)().ToDictionary(Function(v) v.Name, Function(v) v.PropertyValue)
        Using optionen As New Form With {.Text = "Optionen", .Width = 500, .Height = 600, .StartPosition = FormStartPosition.CenterScreen}
            ' Buttons with a DialogResult close the modal form by themselves, so they need no
            ' click handlers.
            Dim ok As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Dock = DockStyle.Right}
            Dim abbrechen As New Button With {.Text = "Abbrechen", .DialogResult = DialogResult.Cancel, .Dock = DockStyle.Right}
            Dim knoepfe As New Panel With {.Height = 28, .Dock = DockStyle.Bottom}
            knoepfe.Controls.AddRange({ok, abbrechen})
            optionen.Controls.Add(New PropertyGrid With {.SelectedObject = My.Settings, .Dock = DockStyle.Fill})
            optionen.Controls.Add(knoepfe)
            ' Enter acts as OK and Escape as Abbrechen.
            optionen.AcceptButton = ok
            optionen.CancelButton = abbrechen
            If optionen.ShowDialog(Me) = DialogResult.OK Then
                My.Settings.Save()
                ' The calculation keeps its own NKvH, so it is copied from the settings after
                ' saving.
                MyHonorarberechnung.NKvH = My.Settings.NKvH
            Else
                For Each wert As KeyValuePair(Of String, Object) In vorher
                    ' Restored values are not saved, so the file on disk keeps its earlier
                    ' contents.
                    My.Settings(wert.Key) = wert.Value
                Next
            End If
        End Using
        ' The redraw runs on both paths, so the display matches whichever settings are now in
        ' force.
        MyRechnerForm.ReDraw(False)
    End Sub

    ''' <summary>
    ''' Reads the newest version number from the update server, through the proxy of the settings
    ''' where the edition allows it, and offers a newer version's setup, which it downloads into
    ''' the temp folder and starts.
    ''' </summary>
    Private Sub WebUpdate_Click(sender As Object, e As EventArgs) Handles mnuWebUpdate.Click, tsbWebUpdate.Click
        Using client As New WebClient
            ' The proxy is used only when the edition allows it and the settings switch it on.
            If MySonderedition.AllowProxy AndAlso My.Settings.HOAIUseProxy Then
                client.Proxy = New WebProxy(My.Settings.HOAIProxy, My.Settings.HOAIPort) With {.Credentials = New NetworkCredential(My.Settings.HOAIProxyUserName, My.Settings.HOAIProxyPassword)}
            End If
            Dim neueste As Version
            Try
                ' A server that is unreachable and a text that is not a version number both end up
                ' in the catch, with the same message.
                neueste = New Version(client.DownloadString(My.Settings.HOAIUpdateServer & "version.txt").Trim())
            Catch ex As Exception
                MsgBox("Der Update-Server ist nicht erreichbar: " & ex.Message, MsgBoxStyle.Exclamation, "HOAI-Honorarrechner")
                Return
            End Try
            ' Version compares its parts numerically, so a version equal to or older than the
            ' running one counts as current.
            If neueste <= My.Application.Info.Version Then
                MsgBox("Sie verwenden die aktuelle Version " & My.Application.Info.Version.ToString() & ".", MsgBoxStyle.Information, "HOAI-Honorarrechner")
            ElseIf MsgBox("Die Version " & neueste.ToString() & " ist verfügbar. Jetzt herunterladen und installieren?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "HOAI-Honorarrechner") = MsgBoxResult.Yes Then
                ' The setup always has the same name in the temp folder, so a later download
                ' overwrites an earlier one.
                Dim setup As String = Path.Combine(Path.GetTempPath(), "HOAI50Setup.exe")
                Try
                    client.DownloadFile(My.Settings.HOAIUpdateServer & "HOAI50Setup.exe", setup)
                Catch ex As Exception
                    MsgBox("Das Setup konnte nicht geladen werden: " & ex.Message, MsgBoxStyle.Exclamation, "HOAI-Honorarrechner")
                    Return
                End Try
                ' The downloaded setup is started with no arguments.
                StartProcessAsAdmin(setup, "")
            End If
        End Using
    End Sub

    Private Sub MnuHilfe_Click(sender As Object, e As EventArgs) Handles mnuHilfe.Click
        Help.ShowHelp(Me, Hilfedatei)
    End Sub

    ''' <summary>
    ''' Hands the registration key to the licence component; an empty entry does nothing.
    ''' </summary>
    Private Sub MnuRegistrieren_Click(sender As Object, e As EventArgs) Handles mnuRegistrieren.Click
        If Not MySonderedition.AllowLizensierung Then
            MsgBox("Diese Ausgabe ist registriert für " & MySonderedition.EditionOwner & ".", MsgBoxStyle.Information, "HOAI-Honorarrechner")
            Return
        End If
        ' InputBox returns an empty string on Cancel, so after Trim, Cancel and a blank entry both
        ' end here.
        Dim schluessel As String = InputBox("Bitte geben Sie Ihren Registrierschlüssel ein:", "Produktregistrierung").Trim()
        If schluessel = "" Then Return
        If MyProtection.Registrieren(schluessel) Then
            MsgBox("Vielen Dank, das Programm ist registriert.", MsgBoxStyle.Information, "HOAI-Honorarrechner")
        Else
            MsgBox("Der Registrierschlüssel ist ungültig. Das Programm bleibt unregistriert.", MsgBoxStyle.Exclamation, "HOAI-Honorarrechner")
        End If
    End Sub

    ''' <summary>The regulation text of an edition, online.</summary>
    Private Sub MnuHOAIText_Click(sender As Object, e As EventArgs) Handles mnuHOAI2021.Click, mnuHOAI2013.Click, mnuHOAI2009.Click, mnuHOAI2002.Click
        ' The menu items themselves are the keys, so sender picks the address of the item that was
        ' clicked.
        Dim adressen As New Dictionary(Of Object, String) From {
            {mnuHOAI2021, "https://www.gesetze-im-internet.de/hoai_2013/"},
            {mnuHOAI2013, "https://www.gesetze-im-internet.de/hoai_2013/BJNR227600013.html"},
            {mnuHOAI2009, "https://www.gesetze-im-internet.de/hoai_2009/"},
            {mnuHOAI2002, "https://www.buzer.de/gesetz/6733/"}}
        ' Help.ShowHelp opens an address in the browser as well as a local help file.
        Help.ShowHelp(Me, adressen(sender))
    End Sub

    Private Sub MnuInfo_Click(sender As Object, e As EventArgs) Handles mnuInfo.Click, tsbInfo.Click
        With My.Application.Info
            ' The owner line is added only for a special edition.
            MsgBox(.Title & vbCrLf & "Version " & .Version.ToString() & vbCrLf & .Copyright &
                   If(MySonderedition.IsSonderEdition, vbCrLf & "Sonderedition für " & MySonderedition.EditionOwner, ""), MsgBoxStyle.Information, "Info")
        End With
    End Sub

End Class
