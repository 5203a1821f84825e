''' <summary>Temperature polling, sampling and slope.</summary>
Public Class TemperatureTests
    Inherits FormTests

    ''' <summary>
    ''' Replaces the whole unit memory with one temperature, ticks tmrTemp so the form reads it,
    ''' then samples at the given position.
    ''' </summary>
    Private Sub Sample(temperature As String, position As String)
        IO.File.WriteAllText(UnitFile, "Temperature=" & temperature)
        Raise(form.tmrTemp, "Tick")
        form.txtCurrent.Text = position
        form.btnSample.PerformClick()
    End Sub

    <Fact>
    Public Sub TheProbeTemperatureShowsInDegreesCOrF()
        Connected("Temperature=-3.5")
        Raise(form.tmrTemp, "Tick")
        Assert.Equal("-3.5", form.lblTemp.Text)
        form.rdoDegF.Checked = True
        ' Switching to °F converts the last reading: -3.5 × 9 / 5 + 32 = 25.7.
        Assert.Equal("25.7", form.lblTemp.Text)
    End Sub

    <Fact>
    Public Sub ASampleFillsTheNextPairAndIsReadBackAtTheNextStart()
        Connected()
        Sample("20", "5000")
        Assert.Equal({"5000", "20.0"}, {form.txtPos01.Text, form.txtTemp01.Text})
        Assert.Equal({"5000", "20.0"}, {Setting("Pos01"), Setting("Temp01")})

        form.Dispose()
        ' A new window reads the stored pairs back, so the next sample goes to pair 02 rather than
        ' overwriting pair 01.
        Connected()
        Assert.Equal({"5000", "20.0"}, {form.txtPos01.Text, form.txtTemp01.Text})
        Sample("18", "5020")
        Assert.Equal({"5020", "18.0"}, {form.txtPos02.Text, form.txtTemp02.Text})
    End Sub

    <Fact>
    Public Sub SamplingEveryFewMinutesStopsAtPair20OrOnStop()
        Connected()
        form.chkSample.Checked = True
        form.txtSample.Text = "2"
        form.btnSample.PerformClick()
        Assert.True(form.tmrSample.Enabled)
        ' The interval is in minutes: 2 × 60000 = 120000 ms.
        Assert.Equal(120000, form.tmrSample.Interval)
        form.btnStop.PerformClick()
        Assert.False(form.tmrSample.Enabled)

        form.btnSample.PerformClick()
        ' Ticks after the restart fill pairs up to 20, and at that point the timer switches itself
        ' off.
        For i As Integer = 1 To 19
            Raise(form.tmrSample, "Tick")
        Next
        Assert.Equal("5000", form.txtPos20.Text)
        Assert.False(form.tmrSample.Enabled)
    End Sub

    <Fact>
    Public Sub AnIntervalThatIsNotAPositiveNumberStartsNoTimer()
        Connected()
        form.chkSample.Checked = True
        form.txtSample.Text = "0"
        form.btnSample.PerformClick()
        Assert.Equal({"Please enter a number of minutes above 0"}, Messages)
        Assert.False(form.tmrSample.Enabled)
    End Sub

    <Fact>
    Public Sub ClearAllEmptiesThePairsAndSamplingStartsAgainAtPair01()
        Connected()
        Sample("20", "5000")
        Sample("10", "5100")
        ' Clear All empties the boxes and the profile keys, so the next sample starts again at
        ' pair 01.
        form.btn_Clear.PerformClick()
        Assert.Equal({"", "", ""}, {form.txtPos02.Text, form.txtTemp02.Text, Setting("Pos02")})
        Sample("15", "5050")
        Assert.Equal("5050", form.txtPos01.Text)
        Assert.Equal("", form.txtPos02.Text)
    End Sub

    <Fact>
    Public Sub CalcSlopeGivesTheLeastSquaresSlopeOfTheSamples()
        Connected()
        Sample("20", "5000")
        Sample("10", "5100")
        Sample("15", "5060")
        ' The temperatures have mean 15 and the positions mean 5053.3. Σ(dT·dP) = -500 and Σ(dT²)
        ' = 50, so the slope is -500 / 50 = -10.0.
        form.btnCalc.PerformClick()
        Assert.Equal("-10.0", form.txtSlope.Text)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub CalcSlopeNeedsTwoSamplesAtDifferentTemperatures()
        ' Slope=15 shows as 1.5. Calc with one sample, then with two samples both at 20 degrees
        ' (Σ(dT²) = 0), is refused both times, and the box keeps 1.5.
        Connected("Slope=15")
        Sample("20", "5000")
        form.btnCalc.PerformClick()
        Sample("20", "5100")
        form.btnCalc.PerformClick()
        Assert.Equal(2, Messages.Count)
        Assert.Equal("1.5", form.txtSlope.Text)
    End Sub

End Class
