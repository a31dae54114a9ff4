Public Class ChaoEdTests
    Shared Sub OpenAndRead()
        ShowMainWindow()
        Forms.Form1.ChaoButton.PerformClick()
        Forms.ChaoEd.ReadButton.PerformClick()
    End Sub

    <Fact>
    Sub ReadDecodesNamesAndShowsValue()
        Using game As New StandIn("us")
            Run(Sub()
                    OpenAndRead()
                    Dim expected As IEnumerable(Of String) = Enumerable.Range(1, 24).Select(Function(i) ("Chao" & i).PadRight(7, Chr(0)))
                    Assert.Equal(expected, Forms.ChaoEd.ComboBox1.Items.Cast(Of String)())
                    Assert.Equal(100, Forms.ChaoEd.HScrollBar1.Value)
                End Sub)
        End Using
    End Sub

    <Fact>
    Sub WriteSetsValueOfAllChao()
        Using game As New StandIn("us")
            Run(Sub()
                    OpenAndRead()
                    Forms.ChaoEd.HScrollBar1.Value = 4321
                    Forms.ChaoEd.WriteButton.PerformClick()
                    Dim dump As List(Of String) = game.Dump()
                    For i As Integer = 0 To 23
                        Assert.Contains("chao " & i & " Chao" & (i + 1) & " 4321", dump)
                    Next
                End Sub)
        End Using
    End Sub
End Class
