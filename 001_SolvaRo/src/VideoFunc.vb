''' <summary>
''' ScreenAdapting turns a diagonal in inches into millimetres, projects it onto the width through
''' the pixel aspect angle and returns millimetres per horizontal pixel.
''' </summary>
Module VideoFunc   

#Region " Planar Adapting Constant Evaluation "

Public Function ScreenAdapting(ByVal DisplaySize_Inch As Double) As Double
    Dim DispDiagSize_MM As Double = DisplaySize_Inch * 25.4
    Dim DispHeight_Px As Double = Screen.PrimaryScreen.Bounds.Height
    Dim DispWidth_MM As Double = DispDiagSize_MM * Math.Cos(Math.Atan(DispHeight_Px / Screen.PrimaryScreen.Bounds.Width))
    Return DispWidth_MM / Screen.PrimaryScreen.Bounds.Width
End Function


#End Region

#Region " Spline Evaluation "

#End Region

End Module
