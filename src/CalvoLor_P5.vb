Public Class CalvoLor_P5

    Dim Count As Integer
    Dim strFileName As String
    Dim lstItem As ListViewItem
    Dim appliance As New Appliance
    ' One name per combo item, matched by position with dblDfltPower; item 0 is a prompt.
    Dim comboitems() As String = {"Select an Appliance", "Clothes Dryer", "Oscillating Fan", "Electric Oven", "Refrigerator", "Space Heater", "Flat Screen TV", "Laundry Washer", "Cloth Washer"}
    ''' <summary>
    ''' Nine entries, one per combo item, matched by position. Entry 0 belongs to the first item and
    ''' is 0.0, and btnKwH_Click starts listing at 1. A dropped file overwrites these values by
    ''' position.
    ''' </summary>
    Public dblDfltPower() As Double = {0.0, 2.5, 3.0, 4.2, 1.5, 0.75, 2.2, 1.9, 5.0}


    Private Sub cmbAppliance_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAppliance.SelectedIndexChanged
        Dim cmbItem As Integer
        'Show item index from combobox
        cmbItem = cmbAppliance.SelectedIndex

        ' The array is indexed straight by SelectedIndex, and this lookup runs outside the Try.
        ' The combo's items must therefore match dblDfltPower one for one in count and order.
        ' Setting the text also fires txtApplCost_TextChanged, which is what stores the new kWh
        ' value in the appliance object. If the text is unchanged no event fires and the stored
        ' value stays.
        txtApplCost.Text = dblDfltPower(cmbItem).ToString

        Try
            'Call Sub to check numbers
            CheckNumbers()


            'Store selected item text into Appliance object
            appliance.strSelection = cmbAppliance.Text

            'Select Case for specific Appliance selection in combobox
            Select Case appliance.strSelection
                'If selection is not a Water Appliance
                Case "Clothes Dryer", "Oscillating Fan", "Electric Oven", "Refrigerator", "Space Heater", "Flat Screen TV"
                    'Hide water appliance groupbox
                    grpWaterAppliance.Visible = False
                    'If all user entered textboxes are numeric
                    If IsNumeric(txtKiloCost.Text) And IsNumeric(txtApplCost.Text) And IsNumeric(txtNumHours.Text) = True Then
                        'Check if appliance hours is acceptable for calculating
                        'and calculate total cost
                        CheckHours()
                    End If
                    'If selection is a Water Appliance...same as above except for the water cost/number of gallons textboxes in appliance group box
                Case "Laundry Washer", "Cloth Washer"
                    'Show water appliance group box
                    grpWaterAppliance.Visible = True
                    ' Washers need all five boxes numeric before totals are calculated; the other
                    ' appliances ignore the water boxes here.
                    If IsNumeric(txtKiloCost.Text) And IsNumeric(txtApplCost.Text) And IsNumeric(txtNumHours.Text) And IsNumeric(txtNumGallons.Text) And IsNumeric(txtWaterCost.Text) = True Then
                        CheckHours()
                    End If
            End Select
        Catch ex As Exception

            MessageBox.Show(ex.Message)

        End Try

    End Sub
    'Cost per KwH text box sub
    Private Sub txtKiloCost_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKiloCost.TextChanged


        ' These handlers demand all five boxes numeric even when the water boxes are hidden, so
        ' those boxes must keep a numeric value such as the "0.0" set by reset. A selection not in
        ' this list skips both validation and storing.
        Try
            'Call sub to check numbers only for appliance types
            If cmbAppliance.Text = "Refrigerator" Or cmbAppliance.Text = "Flat Screen TV" Or cmbAppliance.Text = "Space Heater" Or cmbAppliance.Text = "Oscillating Fan" Or cmbAppliance.Text = "Electric Oven" Or cmbAppliance.Text = "Clothes Dryer" Or cmbAppliance.Text = "Laundry Washer" Or cmbAppliance.Text = "Cloth Washer" Then
                'Check if all boxes are numeric and set kwh cost to appliance object property and call Check Hours sub
                If IsNumeric(txtKiloCost.Text) And IsNumeric(txtApplCost.Text) And IsNumeric(txtNumHours.Text) And IsNumeric(txtWaterCost.Text) And IsNumeric(txtNumGallons.Text) = True Then
                    ' Only this field is stored; the other fields keep what their own handlers
                    ' last stored. The error icon is cleared only after a good parse.
                    appliance.dblKilCost = Double.Parse(txtKiloCost.Text)
                    ErrorKilo.SetError(txtKiloCost, String.Empty)
                    CheckHours()
                Else
                    'If also any other field is not numeric do not call Check Hours sub
                    'User preffered to call them when field no longer has focus
                    'in text changed events instead of combobox text change event and
                    'return focus back to field to fix data entry, this seems intrusive.
                    CheckNumbers()
                End If
            End If
        Catch ex As Exception

            MessageBox.Show(ex.Message)


        End Try


    End Sub
    'Appliance Kilowatts/per hour textbox
    Private Sub txtApplCost_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtApplCost.TextChanged
        Try

            'Call sub to check numbers only for appliance types
            If cmbAppliance.Text = "Refrigerator" Or cmbAppliance.Text = "Flat Screen TV" Or cmbAppliance.Text = "Space Heater" Or cmbAppliance.Text = "Oscillating Fan" Or cmbAppliance.Text = "Electric Oven" Or cmbAppliance.Text = "Clothes Dryer" Or cmbAppliance.Text = "Laundry Washer" Or cmbAppliance.Text = "Cloth Washer" Then

                'Check if all boxes are numeric and set appliance kwh to appliance object property and call Check Hours sub
                If IsNumeric(txtKiloCost.Text) And IsNumeric(txtApplCost.Text) And IsNumeric(txtNumHours.Text) And IsNumeric(txtWaterCost.Text) And IsNumeric(txtNumGallons.Text) = True Then
                    appliance.dblAppCost = Double.Parse(txtApplCost.Text)
                    ErrorAppliance.SetError(txtApplCost, String.Empty)
                    CheckHours()
                Else
                    'If also any other field is not numeric do not call Check Hours sub
                    'User preffered to call them when field no longer has focus
                    'in text changed events instead of combobox text change event and
                    'return focus back to field to fix data entry, this seems intrusive.
                    CheckNumbers()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)


        End Try

    End Sub
    'Number of hours textbox
    Private Sub txtNumHours_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNumHours.TextChanged
        Try

            'Call sub to check numbers only for appliance types
            If cmbAppliance.Text = "Refrigerator" Or cmbAppliance.Text = "Flat Screen TV" Or cmbAppliance.Text = "Space Heater" Or cmbAppliance.Text = "Oscillating Fan" Or cmbAppliance.Text = "Electric Oven" Or cmbAppliance.Text = "Clothes Dryer" Or cmbAppliance.Text = "Laundry Washer" Or cmbAppliance.Text = "Cloth Washer" Then
                'If all textboxes are numeric set number of hours to appliance object

                If IsNumeric(txtKiloCost.Text) And IsNumeric(txtApplCost.Text) And IsNumeric(txtNumHours.Text) And IsNumeric(txtWaterCost.Text) And IsNumeric(txtNumGallons.Text) = True Then
                    ' A value outside 0 to 24 is still stored here and CheckHours then rejects it.
                    ' Typing 25 keeps 25 stored and shows the range error instead of totals.
                    appliance.dblNumHrs = Double.Parse(txtNumHours.Text)
                    ErrorNumHours.SetError(txtNumHours, String.Empty)
                    'Then call Check Hours sub
                    CheckHours()

                Else
                    'If also any other field is not numeric do not call Check Hours sub
                    'User preffered to call them when field no longer has focus
                    'in text changed events instead of combobox text change event and
                    'return focus back to field to fix data entry, this seems intrusive.
                    CheckNumbers()
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)


        End Try
    End Sub

    'Two Water Appliance Boxes
    Private Sub txtWaterCost_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtWaterCost.TextChanged
        Try
            'Call sub to check numbers only for appliance types
            If cmbAppliance.Text = "Refrigerator" Or cmbAppliance.Text = "Flat Screen TV" Or cmbAppliance.Text = "Space Heater" Or cmbAppliance.Text = "Oscillating Fan" Or cmbAppliance.Text = "Electric Oven" Or cmbAppliance.Text = "Clothes Dryer" Or cmbAppliance.Text = "Laundry Washer" Or cmbAppliance.Text = "Cloth Washer" Then

                'If all textboxes are numeric set water cost to appliance object
                If IsNumeric(txtKiloCost.Text) And IsNumeric(txtApplCost.Text) And IsNumeric(txtNumHours.Text) And IsNumeric(txtWaterCost.Text) And IsNumeric(txtNumGallons.Text) = True Then
                    appliance.dblWtrCost = Double.Parse(txtWaterCost.Text)
                    ErrorWtrCost.SetError(txtWaterCost, String.Empty)
                    'Then call Check Hours sub
                    CheckHours()

                Else
                    'If also any other field is not numeric do not call Check Hours sub
                    'User preffered to call them when field no longer has focus
                    'in text changed events instead of combobox text change event and
                    'return focus back to field to fix data entry, this seems intrusive.
                    CheckNumbers()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

    End Sub

    Private Sub txtNumGallons_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNumGallons.TextChanged
        Try
            'Call sub to check numbers only for appliance types
            If cmbAppliance.Text = "Refrigerator" Or cmbAppliance.Text = "Flat Screen TV" Or cmbAppliance.Text = "Space Heater" Or cmbAppliance.Text = "Oscillating Fan" Or cmbAppliance.Text = "Electric Oven" Or cmbAppliance.Text = "Clothes Dryer" Or cmbAppliance.Text = "Laundry Washer" Or cmbAppliance.Text = "Cloth Washer" Then

                'If all textboxes are numeric set number of gallons to appliance object
                If IsNumeric(txtKiloCost.Text) And IsNumeric(txtApplCost.Text) And IsNumeric(txtNumHours.Text) And IsNumeric(txtWaterCost.Text) And IsNumeric(txtNumGallons.Text) = True Then
                    appliance.dblNumGals = Double.Parse(txtNumGallons.Text)
                    ErrorNumGallons.SetError(txtNumGallons, String.Empty)
                    'Then call Check Hours sub and calculate
                    CheckHours()

                Else
                    'If also any other field is not numeric do not call Check Hours sub
                    'User preffered to call them when field no longer has focus
                    'in text changed events instead of combobox text change event and
                    'return focus back to field to fix data entry, this seems intrusive.
                    CheckNumbers()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

    End Sub

    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        'Reset all fields
        cmbAppliance.Focus()
        ' When the index actually changes, SelectedIndexChanged fires and writes the default for
        ' item 0 into txtApplCost. The lines below then overwrite every box, and each write fires
        ' that box's TextChanged handler.
        cmbAppliance.SelectedIndex = 0
        txtKiloCost.Text = "0.0"
        txtApplCost.Text = "0.0"
        txtNumHours.Text = "0"
        txtWaterCost.Text = "0.0"
        txtNumGallons.Text = "0.0"
        ListView1.Items.Clear()

        'Remove all error messages

        ErrorKilo.SetError(txtKiloCost, String.Empty)
        ErrorAppliance.SetError(txtApplCost, String.Empty)
        ErrorNumHours.SetError(txtNumHours, String.Empty)
        ErrorWtrCost.SetError(txtWaterCost, String.Empty)
        ErrorNumGallons.SetError(txtNumGallons, String.Empty)
    End Sub

    ''' <summary>
    ''' Runs on every keystroke from the TextChanged handlers, so clearing a box or typing a lone
    ''' "-" fails IsNumeric and raises a message at once. When several boxes fail, each shows its
    ''' own message and the last failing box keeps focus.
    ''' </summary>
    Private Sub CheckNumbers()

        Try

            If IsNumeric(txtKiloCost.Text) = False Then
                ErrorKilo.SetError(txtKiloCost, "Cost Per KwH must be numeric!")
                MessageBox.Show("Cost Per KwH must be numeric!")
                txtKiloCost.Focus()
                txtKiloCost.SelectionStart = 0
                txtKiloCost.SelectionLength = txtKiloCost.Text.Length
            End If

            If IsNumeric(txtApplCost.Text) = False Then
                ErrorAppliance.SetError(txtApplCost, "Kilowatts per hour must be numeric!")
                MessageBox.Show("Kilowatts per hour must be numeric!")
                txtApplCost.Focus()
                txtApplCost.SelectionStart = 0
                txtApplCost.SelectionLength = txtApplCost.Text.Length
            End If

            If IsNumeric(txtNumHours.Text) = False Then
                ErrorNumHours.SetError(txtNumHours, "Hours per day must be numeric!")
                MessageBox.Show("Hours per day must be numeric!")
                txtNumHours.Focus()
                txtNumHours.SelectionStart = 0
                txtNumHours.SelectionLength = txtNumHours.Text.Length
            End If

            If IsNumeric(txtWaterCost.Text) = False Then
                ErrorWtrCost.SetError(txtWaterCost, "Water cost must be numeric!")
                MessageBox.Show("Water cost must be numeric!")
                txtWaterCost.Focus()
                txtWaterCost.SelectionStart = 0
                txtWaterCost.SelectionLength = txtWaterCost.Text.Length
            End If

            If IsNumeric(txtNumGallons.Text) = False Then
                ErrorNumGallons.SetError(txtNumGallons, "Gallons per day must be numeric!")
                MessageBox.Show("Gallons per day must be numeric!")
                txtNumGallons.Focus()
                txtNumGallons.SelectionStart = 0
                txtNumGallons.SelectionLength = txtNumGallons.Text.Length
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub CheckHours()
        Try
            ' Checks the stored value, not the text box, and both bounds are inclusive, so 0 and
            ' 24 both calculate. The stored value only changes when all five boxes are numeric.
            If appliance.dblNumHrs >= 0.0 And appliance.dblNumHrs <= 24.0 Then
                CalculateTotal()
            Else
                ErrorNumHours.SetError(txtNumHours, "Hours per day must be between 0 - 24!")
                MessageBox.Show("Hours per day must be between 0 - 24!")
                txtNumHours.Focus()
                txtNumHours.SelectionStart = 0
                txtNumHours.SelectionLength = txtNumHours.Text.Length
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub CalculateTotal()
        'Electric cost, plus the water cost for the two water appliances
        appliance.dblDailyTotal = appliance.dblAppCost * appliance.dblNumHrs * appliance.dblKilCost
        Select Case appliance.strSelection
            Case "Laundry Washer", "Cloth Washer"
                appliance.dblDailyTotal += appliance.dblNumGals * appliance.dblNumHrs * appliance.dblWtrCost
        End Select
        appliance.dblMonthTotal = appliance.dblDailyTotal * 30
        appliance.dblYearTotal = appliance.dblDailyTotal * 365

        txtDailyTotal.Text = appliance.dblDailyTotal.ToString("c")
        txtMonthlyTotal.Text = appliance.dblMonthTotal.ToString("c")
        txtYearlyTotal.Text = appliance.dblYearTotal.ToString("c")
    End Sub

    Private Sub btnSaveResults_Click(sender As Object, e As EventArgs) Handles btnSaveResults.Click

        ' Saves the values last stored in the appliance object, not the current box text, so a box
        ' holding invalid text still saves the last good calculation. "c" formats with the current
        ' culture's currency.
        lstItem = ListView1.Items.Add(appliance.strSelection)
        lstItem.SubItems.Add(appliance.dblNumHrs.ToString)
        lstItem.SubItems.Add(appliance.dblDailyTotal.ToString("c"))
        lstItem.SubItems.Add(appliance.dblMonthTotal.ToString("c"))
        lstItem.SubItems.Add(appliance.dblYearTotal.ToString("c"))

    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuFileExit.Click
        Me.Close()
    End Sub

    Private Sub mnuHelpAbout_Click(sender As Object, e As EventArgs) Handles mnuHelpAbout.Click
        MessageBox.Show("A Simple Appliance Cost Application.")
    End Sub


    Private Sub mnuFileSaveText_Click(sender As Object, e As EventArgs) Handles mnuFileSaveText.Click
        SaveFile()
    End Sub

    Private Sub LoadTextFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LoadTextFileToolStripMenuItem.Click
        LoadFile()
    End Sub


    'Writes every row of the list to the chosen file, one line a row, its columns separated by tabs
    Private Sub SaveFile()
        Try
            If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                strFileName = SaveFileDialog1.FileName
                Dim sw As New IO.StreamWriter(strFileName)
                For Each lstRow As ListViewItem In ListView1.Items
                    sw.WriteLine(lstRow.Text & vbTab & lstRow.SubItems(1).Text & vbTab & lstRow.SubItems(2).Text & vbTab & lstRow.SubItems(3).Text & vbTab & lstRow.SubItems(4).Text)
                Next
                sw.Close()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    'Replaces the list with the rows of a file that SaveFile wrote
    Private Sub LoadFile()
        Try
            If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
                strFileName = OpenFileDialog1.FileName
                ListView1.Items.Clear()
                Dim sr As New IO.StreamReader(strFileName)
                Do While sr.Peek() <> -1
                    ListView1.Items.Add(New ListViewItem(sr.ReadLine.Split(vbTab)))
                Loop
                sr.Close()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub ComboBoxItems()
        cmbAppliance.Items.AddRange(comboitems)
    End Sub

    Private Sub ObmeFen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ComboBoxItems()
        Me.AllowDrop = True

    End Sub


    Private Sub ObmeFen_DragEnter(sender As Object, e As DragEventArgs) Handles Me.DragEnter

        ' Without setting Effect the drop is refused and DragDrop never fires; AllowDrop set in
        ' the Load handler is also required.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If

    End Sub

    Private Sub ObmeFen_DragDrop(sender As Object, e As DragEventArgs) Handles Me.DragDrop

        Try

            Dim sFiles() As String = e.Data.GetData(DataFormats.FileDrop)
            Dim file As String
            Dim sr As IO.StreamReader
            For Each file In sFiles
                MsgBox(file)
                sr = New IO.StreamReader(file)
                Using sr
                    Dim counter As Integer
                    counter = 0
                    ' Reads one line per combo item into the same index, starting at 0, so the file's
                    ' first line replaces the value for item 0. comboitems.Length must not exceed the
                    ' nine array entries. Each line is converted implicitly to Double. A non-numeric
                    ' line throws, the catch shows it, and values read before it stay. With several
                    ' files dropped, a later file overwrites an earlier one. New defaults only reach
                    ' txtApplCost on the next selection change.
                    For counter = 0 To comboitems.Length - 1
                        dblDfltPower(counter) = sr.ReadLine
                    Next
                End Using

            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub


    Private Sub btnKwH_Click(sender As Object, e As EventArgs) Handles btnKwH.Click


        ' Cleared first so repeated clicks do not pile up duplicate lines.
        frmDisplayKwH.lstDispValues.Items.Clear()


        Dim counter As Integer
        ' Starts at 1 to leave out item 0.
        For counter = 1 To comboitems.Length - 1
            frmDisplayKwH.lstDispValues.Items.Add(comboitems(counter) & vbTab & "=" & vbTab & dblDfltPower(counter))
        Next

        ' Setting Visible shows the form non-modally, so the main form stays usable while it is
        ' open.
        frmDisplayKwH.Visible = True

    End Sub
End Class
 
