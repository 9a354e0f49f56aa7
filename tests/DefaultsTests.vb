''' <summary>
''' Checks the kWh defaults the main form holds for each appliance, how the View kWh window lists
''' them and how a dropped text file replaces them. ShownKwH clicks btnKwH and reads the list in the
''' visible frmDisplayKwH. Drop writes the given lines to a temporary file, raises the form's
''' drag-drop handling with it and returns any message box texts.
''' </summary>
Public Class DefaultsTests

    Private Shared Function KwHWindow() As frmDisplayKwH
        ' Single fails when no window, or more than one, is visible, so the repeated clicks below
        ' also prove that no second window opens.
        Return Application.OpenForms.OfType(Of frmDisplayKwH).Single(Function(f) f.Visible)
    End Function

    Private Shared Function ShownKwH(form As CalvoLor_P5) As List(Of String)
        form.btnKwH.PerformClick()
        Return KwHWindow().lstDispValues.Items.Cast(Of String).ToList()
    End Function

    Private Shared Function Drop(form As CalvoLor_P5, ParamArray lines() As String) As List(Of String)
        Dim file = IO.Path.GetTempFileName()
        IO.File.WriteAllLines(file, lines)
        Dim data As New DataObject(DataFormats.FileDrop, New String() {file})
        Dim args As New DragEventArgs(data, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)
        ' OnDragDrop is not public, so it is called by reflection as if the file had been dropped.
        ' The temporary path inside each message is replaced by FILE so that the asserts do not
        ' depend on it.
        Return Answer(Sub() GetType(Control).GetMethod("OnDragDrop", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {args})).
            Select(Function(message) message.Replace(file, "FILE")).ToList()
    End Function

    <Fact>
    Sub ViewKwHListsEachApplianceOnceAndOpensAnewAfterClosing()
        Using form As New CalvoLor_P5
            form.Show()
            Dim expected = {"Clothes Dryer" & vbTab & "=" & vbTab & "2.5", "Oscillating Fan" & vbTab & "=" & vbTab & "3",
                            "Electric Oven" & vbTab & "=" & vbTab & "4.2", "Refrigerator" & vbTab & "=" & vbTab & "1.5",
                            "Space Heater" & vbTab & "=" & vbTab & "0.75", "Flat Screen TV" & vbTab & "=" & vbTab & "2.2",
                            "Laundry Washer" & vbTab & "=" & vbTab & "1.9", "Cloth Washer" & vbTab & "=" & vbTab & "5"}
            Assert.Equal(expected, ShownKwH(form))
            ' A second click must give the same eight lines, not a doubled list.
            Assert.Equal(expected, ShownKwH(form))

            KwHWindow().Close()
            Assert.Equal(expected, ShownKwH(form))
            KwHWindow().Close()
        End Using
    End Sub

    <Fact>
    Sub ADroppedFileReplacesTheDefaults()
        Using form As New CalvoLor_P5
            form.Show()
            ' Line n of the file goes to combo item n: the placeholder at index 0 takes 0,
            ' Electric Oven at index 3 takes 3 and Cloth Washer at index 8 takes 8.5. The only
            ' message shown is the file path.
            Assert.Equal({"FILE"}, Drop(form, "0", "1", "2", "3", "4", "5", "6", "7", "8.5"))

            Assert.Equal("Cloth Washer" & vbTab & "=" & vbTab & "8.5", ShownKwH(form).Last())
            KwHWindow().Close()
            form.cmbAppliance.SelectedItem = "Electric Oven"
            Assert.Equal("3", form.txtApplCost.Text)
        End Using
    End Sub

    <Fact>
    Sub ADroppedFileWithANonNumericLineShowsTheErrorAndKeepsTheValuesReadBeforeIt()
        Using form As New CalvoLor_P5
            form.Show()
            Dim messages = Drop(form, "0", "9", "nine", "7")

            Assert.Equal(2, messages.Count)
            Assert.Equal("FILE", messages(0))
            Assert.Contains("nine", messages(1))
            ' Entries 0 and 1 take 0 and 9, and reading stops at "nine". Entries 2 and 3 keep
            ' their defaults of 3 and 4.2, so the 7 after the bad line is not stored.
            Assert.Equal({0.0, 9.0, 3.0, 4.2}, form.dblDfltPower.Take(4))
        End Using
    End Sub
End Class
