Public Class StreamTests
    Public Sub New()
        TestSetup.Init()
    End Sub

    <Fact>
    Public Sub MergeChargeBalanceAndRebalanceKeepTheStreamConsistent()
        ' Mixing into one of the inputs: flows add, concentrations are flow-weighted, the pressure
        ' is the junction's (the lower), and the pH follows the mixed carbonate.
        Dim a As Stream = BrackishFeed(30, 200)
        Dim b As Stream = BrackishFeed(10, 150)
        b.Solute("Na").Concentration = 960
        b.Solute("HCO3").Concentration = 0
        b.temperature = 15
        a.merge_streams(a, b)
        Assert.Equal(40, a.flow)
        Assert.Equal(660, a.Solute("Na").Concentration, 9)
        Assert.Equal(22.5, a.temperature, 9)
        Assert.Equal(150, a.Pressure)
        Assert.Equal(6.35 + Math.Log10((150 / 61.017) / (11.4 / 62.025)), a.pH, 9)

        ' Na now outweighs the anions; both sides move to their geometric mean.
        Assert.True(ChargeImbalance(a) > 0.05)
        Dim dCl As Double = a.Solute("Cl").Concentration
        a.correct_charge_imbalance("StreamTests")
        Assert.Equal(0, ChargeImbalance(a), 12)
        Assert.True(a.Solute("Cl").Concentration > dCl)
        Assert.Empty(EH.colMsg)
    End Sub
End Class
