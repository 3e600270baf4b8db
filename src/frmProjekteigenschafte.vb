' Dialog for editing the project number and description kept on MyHonorarberechnung: the
' constructor copies both values into the text boxes, OK writes the boxes back, and Cancel
' discards edits by reloading the stored values.
Imports HOAI50.Standard
Public Class frmProjekteigenschafte
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Me.DialogResult = DialogResult.OK
        MyHonorarberechnung.Projektnummer = txtProjektnummer.Text
        MyHonorarberechnung.Projektbezeichnung = txtProjektbezeichnung.Text
        Me.Close()
    End Sub
    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        ' Resetting the boxes matters if this form instance is shown again, so it reopens with the
        ' saved values.
        txtProjektnummer.Text = MyHonorarberechnung.Projektnummer
        txtProjektbezeichnung.Text = MyHonorarberechnung.Projektbezeichnung
        Me.Close()
    End Sub

    Public Sub New()
        InitializeComponent()
        FrmPrjReDraw()
    End Sub
    Private Sub FrmPrjReDraw()
        txtProjektnummer.Text = MyHonorarberechnung.Projektnummer
        txtProjektbezeichnung.Text = MyHonorarberechnung.Projektbezeichnung
    End Sub

End Class
