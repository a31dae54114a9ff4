''' <summary>
''' Checks the Chao editor against a StandIn game whose 24 chao are named Chao1 to Chao24 and hold
''' the values 100 to 2400. Read fills the name list and the scrollbar, and Write changes only the
''' chosen chao.
''' </summary>
Public Class ChaoEdTests
    Shared Sub OpenAndRead()
        ShowMainWindow()
        ' ChaoButton enables ReadButton only once Form1 has found the game, so the main window
        ' must be shown and attached before this click.
        Forms.Form1.ChaoButton.PerformClick()
        Forms.ChaoEd.ReadButton.PerformClick()
    End Sub

    <Fact>
    Sub ReadDecodesNamesAndShowsChosenChaoValue()
        Using game As New StandIn("us")
            Run(Sub()
                    OpenAndRead()
                    ' Names keep the trailing zeros of their 7-byte field: "Chao24" has six
                    ' characters and gets one Chr(0).
                    Dim expected As IEnumerable(Of String) = Enumerable.Range(1, 24).Select(Function(i) ("Chao" & i).PadRight(7, Chr(0)))
                    Assert.Equal(expected, Forms.ChaoEd.ComboBox1.Items.Cast(Of String)())
                    Assert.Equal(100, Forms.ChaoEd.HScrollBar1.Value)
                    Forms.ChaoEd.ComboBox1.SelectedIndex = 2
                    ' Index 2 is the third chao, whose value is 100 * 3 = 300.
                    Assert.Equal(300, Forms.ChaoEd.HScrollBar1.Value)
                End Sub)
        End Using
    End Sub

    <Fact>
    Sub WriteSetsChosenChaoValueAndKeepsTheOthers()
        Using game As New StandIn("us")
            Run(Sub()
                    OpenAndRead()
                    Forms.ChaoEd.ComboBox1.SelectedIndex = 2
                    Forms.ChaoEd.HScrollBar1.Value = 4321
                    Forms.ChaoEd.WriteButton.PerformClick()
                    Dim dump As List(Of String) = game.Dump()
                    For i As Integer = 0 To 23
                        ' Each dump line gives index, name and value, so index 2 must hold 4321
                        ' and every other index keeps 100 * (i + 1).
                        Assert.Contains("chao " & i & " Chao" & (i + 1) & " " & If(i = 2, 4321, 100 * (i + 1)), dump)
                    Next
                End Sub)
        End Using
    End Sub
End Class
