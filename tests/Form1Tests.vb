Public Class Form1Tests

    <Fact>
    Public Sub ComesUpWithMenuToolbarAndGrid()
        Using form As New Form1()
            form.Show()
            Application.DoEvents()
            Assert.Equal("Erklärung E-Mail - Nachführen", form.Text)
            Assert.True(form.MenuStrip1.Visible AndAlso form.ToolStrip1.Visible AndAlso form.C1Daten.Visible)
            Assert.True(form.tsbtnSearchPartner.Visible AndAlso form.tsbtnSearchDokument.Visible)
            Assert.Equal(100, form.tstxtParnternr.Width)
            Assert.Equal(100, form.tstxtDokumentid.Width)
        End Using
    End Sub

    <Fact>
    Public Sub BeendenEndsTheProgram()
        Dim form As New Form1()
        form.Show()
        form.BeendenToolStripMenuItem.PerformClick()
        Assert.True(form.IsDisposed)
    End Sub
End Class
