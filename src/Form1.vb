Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Entry point; returns only after this form is closed.
    ''' </summary>
    Public Shared Sub Main()
        Application.Run(New Form1)
    End Sub

End Class
