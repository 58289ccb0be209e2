' Custom function: opens the MW_Circle window, which sets the selected characters on a circle.
Module HandleIsoCode
    Sub Main()
        Dim Circle As New MW_Circle.FillCircle(Project)
    End Sub
End Module
