''' <summary>
''' Controls and layout come from InitializeComponent in the designer-generated partial class.
''' </summary>
Public Class Form1

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Mono lays ToolStripTextBoxes out as wide as their text: keep the designer's 100 px.
        tstxtParnternr.Control.MinimumSize = New Size(100, 0)
        tstxtDokumentid.Control.MinimumSize = New Size(100, 0)
    End Sub

    Private Sub BeendenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BeendenToolStripMenuItem.Click
        Close()
    End Sub
End Class
