''' <summary>
''' Checks the state right after a new calculation: the 2021 edition with its 20 tables, § 35
''' Gebäude chosen, nine phases and the matching window title.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartZeigtDieTafelnDer2021MitDerErstenGewaehlt()
        Dim f As FrmMain = Hauptfenster
        Assert.Equal(20, f.cbxParargraph.Items.Count)
        Assert.Equal("§ 35", f.cbxParargraph.Text)
        Assert.Equal("Gebäude", f.txtLeistungsbild.Text)
        Assert.Equal(9, f.dgvLeistungsphasen.Rows.Count)
        Assert.Equal("Grundlagenermittlung", f.dgvLeistungsphasen.Rows(0).Cells(1).Value)
        Assert.Equal("HOAI-Honorarrechner 5.0, HOAI 2021", f.Text)
    End Sub

End Class
