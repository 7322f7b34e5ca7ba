''' <summary>The rules the chart's positions rest on (calculations) and the input checks (validation).</summary>
Public Class CalculationAndValidationTests

    <Fact>
    Public Sub HMStoDecimal_AnyNegativePartMakesTheResultNegative()
        Dim calc As New calculations
        Dim result As Double
        calc.HMStoDecimal(5, 30, 0, result)
        Assert.Equal(5.5, result, 6)
        calc.HMStoDecimal(-5, 30, 0, result)
        Assert.Equal(-5.5, result, 6)
        calc.HMStoDecimal(0, -30, 0, result)
        Assert.Equal(-0.5, result, 6)
    End Sub

    <Fact>
    Public Sub DecimalToHMS_CarriesRoundedSecondsAndKeepsTheSign()
        Dim calc As New calculations
        Dim hr, min As Integer
        Dim sec As Double
        calc.decimalToHMS(1 + 59.997 / 3600, hr, min, sec)
        Assert.Equal({1, 1}, {hr, min})
        Assert.Equal(0, sec, 2)
        calc.decimalToHMS(-5.5, hr, min, sec)
        Assert.Equal({-5, 30}, {hr, min})
    End Sub

    <Fact>
    Public Sub CalcITGAndFNI_RoundNegativeValuesAsFlagged()
        Dim calc As New calculations
        Assert.Equal(2, calc.CalcITG(2.5, 0))
        Assert.Equal(-3, calc.CalcITG(-2.5, 0))
        Assert.Equal(-2, calc.CalcITG(-2.5, 1))
        Assert.Equal(-2, calc.FNI(-2.7))
        Assert.Equal(2, calc.FNI(2.7))
    End Sub

    <Fact>
    Public Sub Validation_DigitsCapitalsAndDateRange()
        Assert.True(validation.utlIsDigit("7"))
        Assert.False(validation.utlIsDigit("x"))
        Assert.Equal("Orion Nebula", validation.UtlInitCap("oRION nEBULA"))
        Dim d As Date, day, month, year As Integer, err As String = ""
        Assert.True(validation.utlValidDate("2020-06-15", d, day, month, year, err))
        Assert.Equal(2020, year)
        Assert.False(validation.utlValidDate("1850-06-15", d, day, month, year, err))
        Assert.StartsWith("Date must be between years", err)
        Dim hour, minute As Integer
        Assert.True(validation.utlValidTime("2:30 PM", hour, minute))
        Assert.Equal({14, 30}, {hour, minute})
        Assert.False(validation.utlValidTime(" ", hour, minute))
    End Sub

End Class
