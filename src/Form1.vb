''' <summary>
''' Controls and layout come from InitializeComponent in the designer-generated partial class.
''' </summary>
Public Class Form1

End Class
