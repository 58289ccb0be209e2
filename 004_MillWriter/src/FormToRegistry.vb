''' <summary>
''' Keeps each form's position and size between runs, in the settings of the product, one section
''' a form class.
''' </summary>
Module FormToRegistry
    Public Sub GetFormSize(ByVal F As Form)
        Dim Section As String = F.GetType.Name
        ' A place kept from the last run wins over StartPosition, which Mono applies after Load.
        If GetSetting(Application.ProductName, Section, "Left", "") <> "" Then F.StartPosition = FormStartPosition.Manual
        F.Left = CInt(GetSetting(Application.ProductName, Section, "Left", CStr(F.Left)))
        F.Top = CInt(GetSetting(Application.ProductName, Section, "Top", CStr(F.Top)))
        F.Width = CInt(GetSetting(Application.ProductName, Section, "Width", CStr(F.Width)))
        F.Height = CInt(GetSetting(Application.ProductName, Section, "Height", CStr(F.Height)))
    End Sub

    Public Sub SaveFormSize(ByVal F As Form)
        Dim Section As String = F.GetType.Name
        SaveSetting(Application.ProductName, Section, "Left", CStr(F.Left))
        SaveSetting(Application.ProductName, Section, "Top", CStr(F.Top))
        SaveSetting(Application.ProductName, Section, "Width", CStr(F.Width))
        SaveSetting(Application.ProductName, Section, "Height", CStr(F.Height))
    End Sub
End Module
