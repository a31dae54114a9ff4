Partial Public Class ChaoEd
    ''' <summary>
    ''' Holds 24 entries (indexes 0 to 23), one for each of the 24 items in ComboBox1, so a list
    ''' index maps directly to an array slot.
    ''' </summary>
    Private chao(23) As ChaoData

    Private Sub ChaoEd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For i As Integer = 0 To 23
            chao(i) = New ChaoData(i)
        Next
        ' Setting the index fires SelectedIndexChanged, which shows chao(0).Name. That name stays
        ' Nothing until Read runs.
        ComboBox1.SelectedIndex = 0
    End Sub

    Private Sub ReadButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadButton.Click
        WriteButton.Enabled = True
        Panel1.Enabled = True
        For i As Integer = 0 To 23
            chao(i).Read()
            ' Items are replaced in place, so the list still holds 24 entries and each index still
            ' matches its chao slot.
            ComboBox1.Items(i) = chao(i).Name
        Next
        ' Replacing items does not change SelectedIndex, so the handler is called directly to
        ' refresh the name box and the scroll bar.
        ComboBox1_SelectedIndexChanged(ReadButton, e)
    End Sub

    Private Sub WriteButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WriteButton.Click
        For i As Integer = 0 To 23
            chao(i).Write()
        Next
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim n As Integer = ComboBox1.SelectedIndex
        ChaoName.Text = chao(n).Name
        HScrollBar1.Value = chao(n).Value
    End Sub

    Private Sub HScrollBar1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HScrollBar1.ValueChanged
        chao(ComboBox1.SelectedIndex).Value = HScrollBar1.Value
    End Sub
End Class

Public Class ChaoData
    Public Const startaddr As UInteger = &H3C8888AUI
    Public Const datasize As UInteger = &H800UI

    Public index As Integer
    Public Name As String
    Public Value As UShort

    Public Shared Grades() As Char = {"E"c, "D"c, "C"c, "B"c, "A"c, "S"c}

    Public Sub New(ByVal index As Integer)
        Me.index = index
    End Sub

    Public Sub Read()
        ' Each entry has its own &H800-byte block; for index 2 the block starts at &H3C8888A +
        ' &H1000 = &H3C8988A.
        Dim addr As UInteger = startaddr + (datasize * index)
        Dim b() As Byte = ReadBytes(addr, 7)
        For i As Integer = 0 To 6
            ' A zero byte ends the conversion, so it and every later byte stay as read. Earlier
            ' bytes below &H5F are shifted up by &H20 (&H21 becomes &H41), and the rest become
            ' &H20.
            If b(i) = 0 Then
                Exit For
            ElseIf b(i) < &H5F Then
                b(i) += &H20
            Else
                b(i) = &H20
            End If
        Next

        Name = System.Text.Encoding.GetEncoding(1252).GetString(b)
        Value = BitConverter.ToUInt16(ReadBytes(addr + &H26UI, 2), 0)
    End Sub

    Public Sub Write()
        Dim addr As UInteger = startaddr
        addr += datasize * index
        ' The value is stored as 16 bits at offset &H26 of this entry's block.
        WriteValue(addr + &H26UI, Value)
    End Sub
End Class
