Public Class About

    Private Sub About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The title and version are read from the add-in's own assembly.
        Dim addIn As System.Reflection.Assembly = GetType(About).Assembly
        Dim title As System.Reflection.AssemblyTitleAttribute = Attribute.GetCustomAttribute(addIn, GetType(System.Reflection.AssemblyTitleAttribute))
        LabelTitle.Text = title.Title
        LabelVersion.Text = "Version " & addIn.GetName().Version.ToString
        Me.Text = "About " & title.Title
    End Sub

End Class
