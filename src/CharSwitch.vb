Public Class CharSwitch
    ''' <summary>
    ''' Indexed in the same order as each combo box's items, so item 0 ("Sonic") pairs with entry 0
    ''' and item 5 ("Big") with entry 5; used when the US button is checked.
    ''' </summary>
    Dim values() As UInteger = {4827568, 4593408, 4695920, 4762608, 4731952, 4786688}
    ''' <summary>
    ''' EU/no-cd counterpart of values, in the same order; every entry is exactly 80 (&amp;H50)
    ''' higher, e.g. 4827568 becomes 4827648, matching the &amp;H50 added to each address for this
    ''' release.
    ''' </summary>
    Dim valuesE() As UInteger = {4827648, 4593488, 4696000, 4762688, 4732032, 4786768}

    ''' <summary>
    ''' CheckedChanged fires when this button is checked and also when it is unchecked by choosing
    ''' EU/no-cd, so this one handler reloads every box for either release.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton1.CheckedChanged
        LoadData()
    End Sub

    ''' <summary>
    ''' Each address here must match the one the corresponding box's change handler passes to
    ''' WriteData, otherwise a box would show one slot and write another.
    ''' </summary>
    Friend Sub LoadData()
        ChkData(Sonic, &H4157F5)
        ChkData(Tails, &H41585F)
        ChkData(Knuckles, &H415825)
        ChkData(Amy, &H4158B8)
        ChkData(Gamma, &H4158E0)
        ChkData(Big, &H41588F)

        ChkData(Tails2, &H47EDC1)
        ChkData(Sonic2, &H47DA1C)
        ChkData(KnucklesBoss, &H4B6090)
    End Sub

    Private Sub ChkData(ByRef control As ComboBox, ByVal address As UInteger)
        If RadioButton1.Checked Then
            ' A value found in neither table gives IndexOf -1, which clears the selection. Setting
            ' SelectedIndex raises the box's change handler, so a found value is written straight
            ' back unchanged.
            control.SelectedIndex = Array.IndexOf(values, BitConverter.ToUInt32(ReadBytes(address, 4), 0))
        Else
            control.SelectedIndex = Array.IndexOf(valuesE, BitConverter.ToUInt32(ReadBytes(address + &H50, 4), 0))
        End If
    End Sub

    Private Sub Sonic_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Sonic.SelectedIndexChanged
        WriteData(Sonic, &H4157F5)
    End Sub

    Private Sub WriteData(ByVal control As ComboBox, ByVal address As UInteger)
        ' Covers the cleared selection ChkData leaves for an unknown value, where indexing the
        ' table with -1 would throw.
        If control.SelectedIndex = -1 Then Return
        If RadioButton1.Checked Then
            WriteBytes(address, BitConverter.GetBytes(values(control.SelectedIndex)))
        Else
            ' Example: for Sonic on EU/no-cd, &H4157F5 + &H50 = &H415845 receives the four bytes
            ' of valuesE(index).
            WriteBytes(address + &H50, BitConverter.GetBytes(valuesE(control.SelectedIndex)))
        End If
    End Sub

    Private Sub Tails_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Tails.SelectedIndexChanged
        WriteData(Tails, &H41585F)
    End Sub

    Private Sub Knuckles_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Knuckles.SelectedIndexChanged
        WriteData(Knuckles, &H415825)
    End Sub

    Private Sub Amy_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Amy.SelectedIndexChanged
        WriteData(Amy, &H4158B8)
    End Sub

    Private Sub Gamma_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Gamma.SelectedIndexChanged
        WriteData(Gamma, &H4158E0)
    End Sub

    Private Sub Big_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Big.SelectedIndexChanged
        WriteData(Big, &H41588F)
    End Sub

    Private Sub Tails2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tails2.SelectedIndexChanged
        WriteData(Tails2, &H47EDC1)
    End Sub

    Private Sub Sonic2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sonic2.SelectedIndexChanged
        WriteData(Sonic2, &H47DA1C)
    End Sub

    Private Sub KnucklesBoss_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KnucklesBoss.SelectedIndexChanged
        WriteData(KnucklesBoss, &H4B6090)
    End Sub
End Class
