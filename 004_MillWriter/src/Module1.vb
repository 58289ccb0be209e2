' Converts a DAO database of character outlines into a saved Stringa font for the Mill string
' type. It reads the Caratteri table and takes an X origin from its third record. Then, for codes
' 32 to 255, it parses each supported record's G-code commands into tokens and builds one
' Carattere per record. Any exception stops the conversion and is shown in a message box.
Option Strict Off
Imports System
Imports DAO
Imports System.IO
Imports System.Reflection

Module Module1
    ''' <summary>
    ''' Filename has no extension, because both the input ".dwf" and the output ".bin" names are
    ''' built from it.
    ''' </summary>
    Public Sub Decode(ByVal Filename As String)
Try
        Dim ind As Integer

        'Apro il database DW
        Dim Stringa As New SolvaRo.Stringa(SolvaRo.StringType.Mill), dba As DAO.Database, dbe As DAO.DBEngine, rsa As DAO.Recordset
        Dim NumFmt As New SolvaRo.Format(" {0,9:0.000} ", ""), OriginX As Single

        dbe = New DAO.DBEngineClass
        dba = dbe.OpenDatabase(Filename & ".dwf")
        rsa = dba.OpenRecordset("Caratteri")
        rsa.Index = "Ascii_code"
        Dim descr As String
        descr = System.IO.Path.GetFileName(Filename)
        'Ricavo il punto X origine
        rsa.Move(2)
        OriginX = NumFmt.Format(rsa.Fields(1).Value)
        For ind = 32 To 255
            Dim tok As SolvaRo.Token
            tok = New SolvaRo.Token     'creo un token
            rsa.MoveFirst()     'mi sposto sul primo record
            ' This reads the record at position ind, counting the first as 0; the character's
            ' KeyCode comes from its own field 0.
            rsa.Move(ind)
            ' A record whose field 2 reads "non supportato", in any case and ignoring surrounding
            ' spaces, produces no character.
            If Convert.ToString(rsa.Fields(2).Value).ToLower.Trim <> "non supportato" Then
                Dim x As String = rsa.Fields(1).Value
                ' Field 1 separates commands with "#". Example: "G1, 1, 2, 0#G2, 3, 4, 0" becomes
                ' the two lines "G1,1,2,0" and "G2,3,4,0".
                x = x.Replace("#", vbCrLf).Trim
                x = x.Replace(" ", "")
                Dim CharWidth As Single, CharHeight As Single
                CharWidth = NumFmt.Format(rsa.Fields(3).Value)
                CharHeight = NumFmt.Format(rsa.Fields(4).Value)
                Dim car As New SolvaRo.Carattere(CharWidth, CharHeight)
                car.KeyCode = Convert.ToInt32(rsa.Fields(0).Value)
                ' The text goes through a fixed file so that ReadLine can split it into lines; the
                ' file is overwritten for each character.
                Dim sr As System.IO.StreamWriter = New StreamWriter("C:\Out.txt")
                sr.Write(x)
                sr.Close()
                Dim RunMode As Byte, sr1 As System.IO.StreamReader = New StreamReader("C:\Out.txt")

                Dim s() As String, funz As String
                While sr1.Peek <> -1
                    x = sr1.ReadLine
                    s = Split(x, ",", -1, CompareMethod.Text)
                    funz = s(0)
                    ' Codes other than these four are skipped. Example: with OriginX 5, X 1.2 is stored
                    ' as 6.2.
                    If funz = "G100" Then
                        RunMode = SolvaRo.Token.Type.G0
                        ' A command with fewer than four comma-separated fields makes s(3) throw,
                        ' which ends the whole decode in the Catch.
                        tok.SetT(RunMode, NumFmt.Format(s(1)) + OriginX, NumFmt.Format(s(2)), NumFmt.Format(s(3)), Single.NaN)
                        car.AddToken(tok)
                    ElseIf funz = "G1" Then
                        RunMode = SolvaRo.Token.Type.G1
                        tok.SetT(RunMode, NumFmt.Format(s(1)) + OriginX, NumFmt.Format(s(2)), NumFmt.Format(s(3)), Single.NaN)
                        car.AddToken(tok)
                    ElseIf funz = "G2" Then
                        RunMode = SolvaRo.Token.Type.G2
                        tok.SetT(RunMode, NumFmt.Format(s(1)) + OriginX, NumFmt.Format(s(2)), NumFmt.Format(s(3)), Single.NaN)
                        car.AddToken(tok)
                    ElseIf funz = "G3" Then
                        RunMode = SolvaRo.Token.Type.G3
                        tok.SetT(RunMode, NumFmt.Format(s(1)) + OriginX, NumFmt.Format(s(2)), NumFmt.Format(s(3)), Single.NaN)
                        car.AddToken(tok)
                    End If
                End While
                sr1.Close()
                car.UpdatePath()
                car.FontName = descr
                Stringa.AddCar(car)
            End If
        Next
        rsa.Close()
        dba.Close()
        ' Save and the zero exit code happen only if every record was processed without an
        ' exception.
        Stringa.Save(Filename & ".bin")
        Environment.ExitCode = 0
Catch ex As Exception
    MsgBox(ex.Message)
End Try
    End Sub
End Module
