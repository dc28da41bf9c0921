''' <summary>
''' Finds rows of the ErklaerungEMail table by partner number or document ID, shows them in the grid
''' and saves grid edits back. Each search makes a new adapter, so saves and key updates go through
''' the one from the latest search.
''' </summary>
Public Class Form1

    Private WithEvents Adapter As MySqlDataAdapter

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Mono lays ToolStripTextBoxes out as wide as their text: keep the designer's 100 px.
        tstxtPartnernr.Control.MinimumSize = New Size(100, 0)
        tstxtDokumentid.Control.MinimumSize = New Size(100, 0)
    End Sub

    Private Sub BeendenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BeendenToolStripMenuItem.Click
        Close()
    End Sub

    Private Sub tsbtnSearchPartner_Click(sender As Object, e As EventArgs) Handles tsbtnSearchPartner.Click
        Suchen("Partnernr", tstxtPartnernr.Text)
    End Sub

    Private Sub tsbtnSearchDokument_Click(sender As Object, e As EventArgs) Handles tsbtnSearchDokument.Click
        Suchen("DokumentID", tstxtDokumentid.Text)
    End Sub

    Private Sub Suchen(spalte As String, wert As String)
        ' The column name comes only from the two button handlers and is joined into the SQL; the
        ' typed value goes in as @Wert.
        Adapter = New MySqlDataAdapter("SELECT * FROM ErklaerungEMail WHERE " & spalte & " = @Wert",
                                       ConfigurationManager.ConnectionStrings("PluginEMail").ConnectionString)
        Adapter.SelectCommand.Parameters.AddWithValue("@Wert", wert)
        ' The builder derives the insert, update and delete commands that Adapter.Update later
        ' uses.
        Dim builder As New MySqlCommandBuilder(Adapter)
        Dim daten As New DataTable()
        Adapter.Fill(daten)
        C1Daten.DataSource = daten
    End Sub

    Private Sub C1Daten_AfterUpdate(sender As Object, e As EventArgs) Handles C1Daten.AfterUpdate, C1Daten.AfterInsert
        ' Sends every changed row of the table, not only the edited one.
        Adapter.Update(C1Daten.DataSource)
    End Sub

    ' A new row keeps the key the database gave it, so that later corrections to it are saved.
    Private Sub Adapter_RowUpdated(sender As Object, e As MySqlRowUpdatedEventArgs) Handles Adapter.RowUpdated
        ' If the database assigns ID 57, the row's ID becomes 57.
        If e.StatementType = StatementType.Insert Then e.Row("ID") = e.Command.LastInsertedId
    End Sub
End Class
