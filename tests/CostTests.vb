''' <summary>
''' Checks how the main form works out daily, monthly and yearly costs from its input boxes and how
''' it rejects bad input. Each test uses Choose to show the form with a fixed price per kWh and
''' fixed hours, then changes one input at a time and checks the three total boxes through
''' AssertTotals. The error tests also read the ErrorProvider attached to each box and catch the
''' message box through Answer.
''' </summary>
Public Class CostTests

    ''' <summary>
    ''' A month is 30 days and a year 365 days of the daily figure, each formatted with "c" in the
    ''' current culture; for example, a daily 1.68 gives 50.4 and 613.2.
    ''' </summary>
    Private Shared Sub AssertTotals(form As CalvoLor_P5, daily As Double)
        Assert.Equal({daily.ToString("c"), (daily * 30).ToString("c"), (daily * 365).ToString("c")},
                     {form.txtDailyTotal.Text, form.txtMonthlyTotal.Text, form.txtYearlyTotal.Text})
    End Sub

    ' Shows the form with the appliance chosen, 0.2 a kWh and 2 hours a day.
    Private Shared Sub Choose(form As CalvoLor_P5, appliance As String)
        form.Show()
        form.cmbAppliance.SelectedItem = appliance
        form.txtKiloCost.Text = "0.2"
        form.txtNumHours.Text = "2"
    End Sub

    <Fact>
    Sub ChoosingAnApplianceFillsItsKwHShowsTheWaterBoxForWashersOnlyAndShowsTotals()
        Using form As New CalvoLor_P5
            Choose(form, "Clothes Dryer")

            ' Selecting Electric Oven fills txtApplCost with its default of 4.2, and the totals
            ' use it: 4.2 × 2 h × 0.2 = 1.68 a day.
            form.cmbAppliance.SelectedItem = "Electric Oven"
            Assert.Equal("4.2", form.txtApplCost.Text)
            Assert.False(form.grpWaterAppliance.Visible)
            AssertTotals(form, 4.2 * 2 * 0.2)

            ' Cloth Washer shows the water group, but the water boxes are still unfilled, so only
            ' the power part counts: 5 × 2 × 0.2 = 2.0.
            form.cmbAppliance.SelectedItem = "Cloth Washer"
            Assert.Equal("5", form.txtApplCost.Text)
            Assert.True(form.grpWaterAppliance.Visible)
            ' Each water box sits on the row of its own label.
            Assert.InRange(form.lblGallons.Top - form.txtNumGallons.Top, 0, form.txtNumGallons.Height)
            Assert.InRange(form.lblWaterCost.Top - form.txtWaterCost.Top, 0, form.txtWaterCost.Height)
            AssertTotals(form, 5.0 * 2 * 0.2)
        End Using
    End Sub

    <Fact>
    Sub ChangingAnyInputBringsTheTotalsUpToDate()
        Using form As New CalvoLor_P5
            Choose(form, "Refrigerator")
            ' Typing over the filled-in kWh updates the totals at once: 1.2 × 2 × 0.2 = 0.48 a
            ' day.
            form.txtApplCost.Text = "1.2"
            AssertTotals(form, 1.2 * 2 * 0.2)

            form.cmbAppliance.SelectedItem = "Laundry Washer"
            form.txtNumGallons.Text = "10"
            form.txtWaterCost.Text = "0.01"
            ' The power part uses Laundry Washer's default of 1.9 kWh, 1.9 × 2 × 0.2 = 0.76. The
            ' water part is gallons × hours × cost, 10 × 2 × 0.01 = 0.2, for a daily total of
            ' 0.96.
            AssertTotals(form, 1.9 * 2 * 0.2 + 10 * 2 * 0.01)

            ' The water boxes keep their values, but a non-washer has no water part.
            form.cmbAppliance.SelectedItem = "Space Heater"
            AssertTotals(form, 0.75 * 2 * 0.2)
        End Using
    End Sub

    <Fact>
    Sub ANonNumericInputShowsItsErrorAndItsValueIsNotStored()
        Using form As New CalvoLor_P5
            Choose(form, "Laundry Washer")
            ' Each tuple pairs an input box with its own ErrorProvider and the message it should
            ' give. Laundry Washer is chosen so the water boxes are visible as well.
            Dim cases = {(form.txtKiloCost, form.ErrorKilo, "Cost Per KwH must be numeric!"),
                         (form.txtApplCost, form.ErrorAppliance, "Kilowatts per hour must be numeric!"),
                         (form.txtNumHours, form.ErrorNumHours, "Hours per day must be numeric!"),
                         (form.txtWaterCost, form.ErrorWtrCost, "Water cost must be numeric!"),
                         (form.txtNumGallons, form.ErrorNumGallons, "Gallons per day must be numeric!")}
            For Each item In cases
                ' The valid text is kept so it can be put back, and putting it back must clear the
                ' error before the next box is tried.
                Dim good = item.Item1.Text
                Assert.Equal({item.Item3}, Answer(Sub() item.Item1.Text = "x"))
                Assert.Equal(item.Item3, item.Item2.GetError(item.Item1))
                ' The totals still match the last valid inputs, 1.9 × 2 × 0.2 = 0.76, so a
                ' rejected value never reaches the calculation.
                AssertTotals(form, 1.9 * 2 * 0.2)
                item.Item1.Text = good
                Assert.Equal("", item.Item2.GetError(item.Item1))
            Next

            ' Text with digits followed by letters is rejected as well, so the saved row's hours
            ' column still shows the last accepted value, 2.
            Answer(Sub() form.txtNumHours.Text = "3x")
            form.btnSaveResults.PerformClick()
            Assert.Equal("2", form.ListView1.Items(0).SubItems(1).Text)
        End Using
    End Sub

    <Fact>
    Sub HoursOutsideZeroToTwentyFourShowTheRangeErrorAndNoNewTotals()
        Using form As New CalvoLor_P5
            Choose(form, "Oscillating Fan")

            ' 25 is numeric but over 24, so the range message appears rather than the numeric one.
            Assert.Equal({"Hours per day must be between 0 - 24!"}, Answer(Sub() form.txtNumHours.Text = "25"))
            Assert.Equal("Hours per day must be between 0 - 24!", form.ErrorNumHours.GetError(form.txtNumHours))
            AssertTotals(form, 3.0 * 2 * 0.2)

            ' 24 is the top of the accepted range, so it clears the error and the totals become 3
            ' × 24 × 0.2 = 14.4 a day.
            form.txtNumHours.Text = "24"
            Assert.Equal("", form.ErrorNumHours.GetError(form.txtNumHours))
            AssertTotals(form, 3.0 * 24 * 0.2)
        End Using
    End Sub
End Class
