''' <summary>
''' Checks that an EditConfig_ keeps CValue in raw units while its number box shows the value
''' divided by CNTScale and its track bar shows it raw.
''' </summary>
Public Class EditConfigTests
    <Fact>
    Public Sub ShowsAndReturnsRawValuesWithItsScale()
        UI.Run(Sub()
                   Dim E As New EditConfig_ With {.CNTScale = 10, .CNumPoint = 1, .CNumIncrement = 0.1, .CNumMin = 0, .CNumMax = 50, .CTrackMin = 0, .CTrackMax = 500, .CUnit = "%"}
                   E.CValue = 125
                   Assert.Equal(12.5D, E.NumericUpDown1.Value)
                   Assert.Equal(125, E.TrackBar1.Value)
                   Assert.Equal("12.5%", E.CView)
                   E.NumericUpDown1.Value = 20D
                   Assert.Equal(200L, E.CValue)
                   Assert.Equal(200, E.TrackBar1.Value)
                   ' 9999 is past CTrackMax, so CValue is clamped to 500, which the number box
                   ' shows as 50.
                   E.CValue = 9999
                   Assert.Equal(500L, E.CValue)
                   Assert.Equal(50D, E.NumericUpDown1.Value)
               End Sub)
    End Sub
End Class
