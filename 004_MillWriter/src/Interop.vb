' Exposes kernel32's GetShortPathName, which Run uses to pass the input path in short form.
Imports System
Imports System.Runtime.InteropServices
Imports System.Text

Public Class Interop

    Declare Auto Function GetShortPathName Lib "kernel32.dll" _
       (ByVal longPath As String, _
       <MarshalAs(UnmanagedType.LPTStr)> ByVal ShortPath As StringBuilder, _
      <MarshalAs(UnmanagedType.U4)> ByVal bufferSize As Int32) As Int32
End Class
