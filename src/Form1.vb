Public Class Form1
    ''' <summary>
    ''' Address of the pointer to player 1's object, whose X, Y and Z PositionForm writes.
    ''' </summary>
    Public P1Ptr1 As UInteger = &H3B42E10UI
    ''' <summary>
    ''' The game's level and act as last read; they name PositionForm's positions file.
    ''' </summary>
    Public currentLevel(1) As Integer
    Dim found As Boolean

    ''' <summary>
    ''' Tries to find the game until it is found; then reads its level and act each tick and
    ''' reloads the Position Editor's list when either changes.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If Not found Then
            found = Attach()
            If found Then
                Label1.Text = "Game found"
                ChaoEd.ReadButton.Enabled = True
            End If
            Return
        End If
        Dim level As Integer = BitConverter.ToUInt16(ReadBytes(&H3B22DCC, 2), 0)
        Dim act As Integer = ReadBytes(&H3B22DEC, 1)(0)
        If level <> currentLevel(0) Or act <> currentLevel(1) Then
            currentLevel(0) = level
            currentLevel(1) = act
            PositionForm.LoadLevel()
        End If
    End Sub

    Private Sub CharButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CharButton.Click
        CharSwitch.Show()
        CharSwitch.LoadData()
    End Sub

    Private Sub PosButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PosButton.Click
        PositionForm.Show()
        PositionForm.LoadLevel()
    End Sub

    Private Sub ChaoButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChaoButton.Click
        ChaoEd.ReadButton.Enabled = found
        ChaoEd.Show()
    End Sub
End Class
