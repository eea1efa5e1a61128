Option Strict Off

' RCS8.PlateStr: moments and shears of a rectangular slab under a uniform load.
Public Class PlateTests

    ' Square slab fixed on four edges, w = 10 kN/m2, lx = ly = 4 m (w lx^2 = 160, w lx = 40): the
    ' published plate coefficients: end moment 0.0513 w lx^2 and, with Poisson's ratio 0, centre
    ' moment 0.0176 w lx^2 (0.0229 at 0.3, divided by 1.3); edge shear 0.44 w lx (006's qxy: 0.4392).
    <Fact>
    Public Sub SquareFixedSlabGivesPlateCoefficients()
        Dim ts(5) As Double
        Assert.Equal(0, RCS8.PlateStr(1, 4.0, 4.0, 10.0, ts))
        For i = 0 To 2 Step 2
            Assert.Equal(0.0513 * 160, ts(i), 0.02)
            Assert.Equal(0.0176 * 160, ts(i + 1), 0.02)
        Next
        Assert.Equal(0.441 * 40, ts(4), 0.1)
        Assert.Equal(ts(4), ts(5), 0.001)
    End Sub

    ' A ratio between two rows lies on the straight line between them.
    <Fact>
    Public Sub RatioBetweenRowsInterpolates()
        Dim a(5), b(5), c(5) As Double
        Assert.Equal(0, RCS8.PlateStr(1, 4.0, 4.8, 10.0, a))
        Assert.Equal(0, RCS8.PlateStr(1, 4.0, 5.2, 10.0, b))
        Assert.Equal(0, RCS8.PlateStr(1, 4.0, 5.0, 10.0, c))
        For i = 0 To 5
            Assert.Equal((a(i) + b(i)) / 2, c(i), 0.000001)
        Next
        Assert.True(a(0) < c(0) And c(0) < b(0))
    End Sub

    ' The last row (ly/lx = 2.0 for four edges fixed) is inside, a longer slab is outside: 006 then
    ' goes on with its own extension. A ratio below the 0.99 the callers let through is outside too.
    <Fact>
    Public Sub RatioOutsideTableReturnsOne()
        Dim ts(5) As Double
        Assert.Equal(0, RCS8.PlateStr(1, 4.0, 8.0, 10.0, ts))
        Assert.Equal(1, RCS8.PlateStr(1, 4.0, 8.8, 10.0, ts))
        Assert.Equal(1, RCS8.PlateStr(14, 4.0, 3.6, 10.0, ts))
    End Sub

    ' RCS8.PlateDisp (006's deflection): its tables end at ly/lx = 2.0 (bound 3: 0.0300), and a
    ' ratio just past that row takes the last row, as a longer slab does.
    <Fact>
    Public Sub DeflectionJustPastTheLastRowTakesTheLastRow()
        Dim d As Double = RCS8.PlateDisp(3, 4.0, 8.2, 200.0, 10.0, 25.0)
        Assert.Equal(0.03 * 10 * 256 / (25000 * 0.008) * 1000, d, 3)
        Assert.Equal(d, RCS8.PlateDisp(3, 4.0, 8.0, 200.0, 10.0, 25.0), 3)
        Assert.Equal(d, RCS8.PlateDisp(3, 4.0, 9.0, 200.0, 10.0, 25.0), 3)
    End Sub

End Class
