''' <summary>
''' A PictureBox that catches the four arrow keys before normal command-key handling. It raises
''' RowPressed with the key and marks the key handled, and every other key goes to base processing.
''' </summary>
Public Class PictureBoxPlus
    Inherits PictureBox

    Public Event RowPressed(ByVal Key As Keys)

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData

            Case Keys.Down, Keys.Up, Keys.Left, Keys.Right
                RaiseEvent RowPressed(keyData)
                Return True
            Case Else
                Return MyBase.ProcessCmdKey(msg, keyData)
        End Select
    End Function

End Class
