Public Class ScreenTests

    <Fact>
    Public Sub NextOpensTheChosenNetworksParameterScreen()
        Fresh()
        Dim choose As New ChooseNetwork
        choose.Show()
        choose.ChoiceEncode.Checked = True
        choose.ChoiceBPN.Checked = True
        choose.ManualEntry.Checked = True
        choose.cmdNext.PerformClick()
        Assert.False(choose.Visible)
        Assert.Equal(1, m_iEncodeBPNFlag)
        Shown(Of EncodeBPN)()
    End Sub

End Class
