' Form whose constructor runs the base constructor and then InitializeComponent.
Partial Public Class frmError

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

End Class
