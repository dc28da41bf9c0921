''' <summary>
''' Tests that drive Form1 through its menu, toolbar and grid, as a user would. They check the
''' window's layout, the partner and document searches, and that grid edits are saved. Rows are
''' first written straight into the ErklaerungEMail table over the PluginEMail MySQL connection.
''' Tick-based ids keep one run's rows apart from rows left by earlier runs. The grid is read back
''' as a sorted list of its EMail cells, and edits are typed through the grid's editing control.
''' </summary>
Public Class Form1Tests

    <Fact>
    Public Sub ComesUpWithMenuToolbarAndGrid()
        Using form As New Form1()
            form.Show()
            Application.DoEvents()
            Assert.Equal("Erklärung E-Mail - Nachführen", form.Text)
            Assert.True(form.MenuStrip1.Visible AndAlso form.ToolStrip1.Visible AndAlso form.C1Daten.Visible)
            Assert.True(form.tsbtnSearchPartner.Visible AndAlso form.tsbtnSearchDokument.Visible)
            Assert.Equal(100, form.tstxtPartnernr.Width)
            Assert.Equal(100, form.tstxtDokumentid.Width)
        End Using
    End Sub

    <Fact>
    Public Sub BeendenEndsTheProgram()
        ' The form is not wrapped in Using, because the test expects the menu item itself to
        ' dispose it.
        Dim form As New Form1()
        form.Show()
        form.BeendenToolStripMenuItem.PerformClick()
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub SearchesShowExactlyThatPartnersAndThatDocumentsRecords()
        Dim partner = "P" & Date.Now.Ticks, dokument = "D" & Date.Now.Ticks
        Insert(partner, dokument, "a@example.org")
        ' The rows with only the partner or only the document matching show that each search
        ' filters on its own column.
        Insert(partner, "E" & Date.Now.Ticks, "b@example.org")
        Insert("Q" & Date.Now.Ticks, dokument, "c@example.org")
        Using form As New Form1()
            form.Show()
            form.tstxtPartnernr.Text = partner
            form.tsbtnSearchPartner.PerformClick()
            Assert.Equal({"a@example.org", "b@example.org"}, EMails(form))
            form.tstxtDokumentid.Text = dokument
            form.tsbtnSearchDokument.PerformClick()
            Assert.Equal({"a@example.org", "c@example.org"}, EMails(form))
            form.tstxtDokumentid.Text = ""
            form.tsbtnSearchDokument.PerformClick()
            Assert.Empty(EMails(form))
        End Using
    End Sub

    <Fact>
    Public Sub CorrectedCellAndNewRowAreSaved()
        Dim partner = "P" & Date.Now.Ticks
        Insert(partner, "D1", "alt@example.org")
        Using form As New Form1()
            form.Show()
            form.tstxtPartnernr.Text = partner
            form.tsbtnSearchPartner.PerformClick()
            ' The index of the empty new row is kept here, because typing into it makes the grid
            ' append another new row at a higher index.
            Dim grid = form.C1Daten, added = grid.NewRowIndex
            Type(grid, 0, "EMail", "neu@example.org")
            Type(grid, added, "Partnernr", partner)
            Type(grid, added, "EMail", "neue@example.org")
            ' This row gets a Partnernr but no EMail, so it comes back as the empty string that
            ' sorts first in the final assertion.
            Type(grid, grid.NewRowIndex, "Partnernr", partner)
            ' Moving back to row 0 makes the grid's OnRowEnter commit the last edited row before
            ' the form closes.
            grid.CurrentCell = grid.Rows(0).Cells(0)
        End Using
        ' A fresh form reloads from the database, so the assertion sees only what was saved.
        Using form As New Form1()
            form.Show()
            form.tstxtPartnernr.Text = partner
            form.tsbtnSearchPartner.PerformClick()
            Assert.Equal({"", "neu@example.org", "neue@example.org"}, EMails(form))
        End Using
    End Sub

    Private Shared Sub Insert(partnernr As String, dokumentId As String, eMail As String)
        Using connection As New MySqlConnection(ConfigurationManager.ConnectionStrings("PluginEMail").ConnectionString)
            connection.Open()
            Dim command As New MySqlCommand("INSERT INTO ErklaerungEMail (Partnernr, DokumentID, EMail) VALUES (@Partnernr, @DokumentID, @EMail)", connection)
            command.Parameters.AddWithValue("@Partnernr", partnernr)
            command.Parameters.AddWithValue("@DokumentID", dokumentId)
            command.Parameters.AddWithValue("@EMail", eMail)
            command.ExecuteNonQuery()
        End Using
    End Sub

    Private Shared Sub Type(grid As DataGridView, row As Integer, column As String, text As String)
        grid.CurrentCell = grid.Rows(row).Cells(column)
        grid.BeginEdit(True)
        ' The text reaches the cell only when the edit ends, which happens when a later call moves
        ' CurrentCell.
        grid.EditingControl.Text = text
    End Sub

    Private Shared Function EMails(form As Form1) As String()
        ' The new-row placeholder is skipped, and Convert.ToString turns a DBNull or Nothing cell
        ' into an empty string.
        Return (From row As DataGridViewRow In form.C1Daten.Rows Where Not row.IsNewRow
                Select eMail = Convert.ToString(row.Cells("EMail").Value) Order By eMail).ToArray()
    End Function
End Class
