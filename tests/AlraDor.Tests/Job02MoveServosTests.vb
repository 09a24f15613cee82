''' <summary>
''' Checks that each centre button returns its servo's slider and readout to 1500, that Home All
''' moves all 18 to their home of 900, and that moving a slider drags only the sliders in its group.
''' </summary>
Public Class Job02MoveServosTests
    <Fact>
    Public Sub CenterButtonsAndHomeAllMoveEveryServo()
        Ui.Fresh()
        For n As Integer = 1 To 18
            Dim servo As Integer = n
            Dim shown = Ui.Get(Function(m)
                                   ' Moved off centre first, so the 1500 read afterwards comes
                                   ' from the C button.
                                   Ui.Find(Of TrackBar)(m, "sld" & servo).Value = 1000
                                   Ui.Click(Ui.Find(Of Button)(m, "C" & servo))
                                   Return Ui.Find(Of TrackBar)(m, "sld" & servo).Value & " " & Ui.Find(Of Label)(m, "sV" & servo).Text
                               End Function)
            Assert.Equal("1500 1500", shown)
        Next
        ' File > New left every home at 900.
        Ui.Do(Sub(m) Ui.Click(m.BtnHomeAll))
        For n As Integer = 1 To 18
            Dim servo As Integer = n
            Assert.Equal("900 900", Ui.Get(Function(m) Ui.Find(Of TrackBar)(m, "sld" & servo).Value & " " & Ui.Find(Of Label)(m, "sV" & servo).Text))
        Next
    End Sub

    <Fact>
    Public Sub ServosInOneGroupFollowEachOther()
        Ui.Fresh()
        Ui.Do(Sub(m)
                  ' sld1 follows through MoveGroupSliders, as 1800 lies inside its range; sld2 is
                  ' outside group 2 and keeps 1500.
                  Group(1) = 2
                  Group(18) = 2
                  m.sld18.Value = 1800
              End Sub)
        Assert.Equal({1800, 1500, 1800}, Ui.Get(Function(m) {m.sld1.Value, m.sld2.Value, m.sld18.Value}))
    End Sub
End Class
