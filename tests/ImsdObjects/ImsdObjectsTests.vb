Imports Xunit
Imports ImsdDatabase
Imports ImsdObjects

Namespace ImsdObjectsTests

    ''' <summary>
    ''' The water of one point, over the data files shipped in GalsaVik/src/Data.
    ''' </summary>
    Public Class ImsdObjectsTests

        Private ReadOnly m_Data As New clsDatabase(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "GalsaVik", "src", "Data"))

        ' A TDS typed for a water that held boron gives that TDS (the boron stayed and was added to it).
        <Fact>
        Public Sub ATypedTdsReplacesAWaterThatHeldBoron()
            Dim water As New clsSegment(m_Data)
            water.Ion(clsSegment.eIons.BPpm) = 5
            water.SetTds(1000)
            Assert.Equal(1000.0, water.Tds, 1)
        End Sub

        ' The saturations read after a balance are those of the balanced water (those of the water
        ' before it came back).
        <Fact>
        Public Sub SaturationsFollowTheBalancedWater()
            Dim water As New clsSegment(m_Data)
            water.Temperature.Celsius = 25
            water.Ion(0) = 400
            water.Ion(32) = 200
            Dim before As Single = water.Saturations.CaSO4
            water.AutoBalance()
            Dim balanced As New clsSegment(m_Data)
            balanced.Temperature.Celsius = 25
            balanced.CopyIons(water)
            Assert.NotEqual(before, balanced.Saturations.CaSO4)
            Assert.Equal(balanced.Saturations.CaSO4, water.Saturations.CaSO4)
        End Sub

    End Class

End Namespace
