''' <summary>
''' Checks the results list on the main form: rows added by btnSaveResults, clearing by btnReset,
''' and writing the rows to a text file and reading them back. Rows turns each ListView row into its
''' column texts joined by |. SavedRows fills in a Clothes Dryer case and saves it at 2 hours and
''' then at 3 hours.
''' </summary>
Public Class ResultsTests

    Private Shared Function Rows(form As CalvoLor_P5) As List(Of String)
        Return form.ListView1.Items.Cast(Of ListViewItem).Select(
            Function(row) String.Join("|", row.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(column) column.Text))).ToList()
    End Function

    Private Shared Function SavedRows(form As CalvoLor_P5) As List(Of String)
        form.cmbAppliance.SelectedItem = "Clothes Dryer"
        form.txtKiloCost.Text = "0.2"
        form.txtNumHours.Text = "2"
        form.btnSaveResults.PerformClick()
        form.txtNumHours.Text = "3"
        form.btnSaveResults.PerformClick()
        Return Rows(form)
    End Function

    <Fact>
    Sub SaveToTextBoxAddsARowPerClick()
        Using form As New CalvoLor_P5
            form.Show()
            ' Clothes Dryer's 2.5 kWh at 0.2 gives 1.0 a day for 2 hours and 1.5 for 3 hours, each
            ' followed by 30 and 365 times that daily figure.
            Assert.Equal({String.Join("|", "Clothes Dryer", "2", 1.0.ToString("c"), 30.0.ToString("c"), 365.0.ToString("c")),
                          String.Join("|", "Clothes Dryer", "3", 1.5.ToString("c"), 45.0.ToString("c"), 547.5.ToString("c"))},
                         SavedRows(form))
        End Using
    End Sub

    <Fact>
    Sub ResetPutsEveryBoxBack()
        Using form As New CalvoLor_P5
            form.Show()
            SavedRows(form)
            ' A bad value is left in place first so that the reset is also seen to clear its
            ' error.
            Answer(Sub() form.txtApplCost.Text = "x")

            form.btnReset.PerformClick()

            Assert.Equal(0, form.cmbAppliance.SelectedIndex)
            Assert.Equal({"0.0", "0.0", "0", "0.0", "0.0"},
                         {form.txtKiloCost.Text, form.txtApplCost.Text, form.txtNumHours.Text, form.txtWaterCost.Text, form.txtNumGallons.Text})
            Assert.Empty(form.ListView1.Items)
            Assert.Equal("", form.ErrorAppliance.GetError(form.txtApplCost))
        End Using
    End Sub

    <Fact>
    Sub SaveAndLoadTextFileRoundTripTheRows()
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".txt")
        Dim saved As List(Of String)
        Using form As New CalvoLor_P5
            form.Show()
            saved = SavedRows(form)
            ' Answer fills the save dialog with the temporary path, and each row is written as one
            ' line with its columns split by tabs.
            Answer(Sub() form.mnuFileSaveText.PerformClick(), file)
        End Using
        Assert.Equal(saved.Select(Function(row) row.Replace("|", vbTab)), IO.File.ReadAllLines(file))

        Using form As New CalvoLor_P5
            form.Show()
            ' A row is saved before loading, yet afterwards only the two saved rows remain, so
            ' loading replaces the list rather than adding to it.
            form.btnSaveResults.PerformClick()
            Answer(Sub() form.LoadTextFileToolStripMenuItem.PerformClick(), file)
            Assert.Equal(saved, Rows(form))
        End Using
    End Sub
End Class
