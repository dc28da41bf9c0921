''' <summary>
''' Controls and layout come from InitializeComponent in the designer-generated partial class.
''' </summary>
Public Class Form1

    Private Adapter As MySqlDataAdapter

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Mono lays ToolStripTextBoxes out as wide as their text: keep the designer's 100 px.
        tstxtParnternr.Control.MinimumSize = New Size(100, 0)
        tstxtDokumentid.Control.MinimumSize = New Size(100, 0)
    End Sub

    Private Sub BeendenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BeendenToolStripMenuItem.Click
        Close()
    End Sub

    Private Sub tsbtnSearchPartner_Click(sender As Object, e As EventArgs) Handles tsbtnSearchPartner.Click
        Suchen("Partnernr", tstxtParnternr.Text)
    End Sub

    Private Sub tsbtnSearchDokument_Click(sender As Object, e As EventArgs) Handles tsbtnSearchDokument.Click
        Suchen("DokumentID", tstxtDokumentid.Text)
    End Sub

    Private Sub Suchen(spalte As String, wert As String)
        Adapter = New MySqlDataAdapter("SELECT * FROM ErklaerungEMail WHERE " & spalte & " = @Wert",
                                       ConfigurationManager.ConnectionStrings("PluginEMail").ConnectionString)
        Adapter.SelectCommand.Parameters.AddWithValue("@Wert", wert)
        Dim daten As New DataTable()
        Adapter.Fill(daten)
        C1Daten.DataSource = daten
    End Sub
End Class
