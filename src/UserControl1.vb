''' <summary>
''' Its constructor runs InitializeComponent after the base constructor, with no other setup.
''' </summary>
Friend Class UserControl1

    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub

End Class
