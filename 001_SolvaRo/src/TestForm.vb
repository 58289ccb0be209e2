Partial Public Class TestForm

    ''' <summary>
    ''' WarningZone creates and shows this form. Its Paint event runs the region test.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

End Class
