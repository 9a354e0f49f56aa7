''' <summary>
''' Checks the program's start-up window and its Help and Exit menu items. My.Application.Run does
''' not return until the program ends, so a 100 ms timer reads the open main window and clicks File
''' &gt; Exit from inside that message loop. The About test passes its click to Answer, which closes
''' the message box and keeps its text.
''' </summary>
Public Class ApplicationTests

    <Fact>
    Sub StartOpensTheMainWindowAndFileExitEndsTheProgram()
        Dim title As String = Nothing
        Dim items As New List(Of String)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                timer.Stop()
                Dim main = Application.OpenForms.OfType(Of CalvoLor_P5).Single()
                title = main.Text
                items.AddRange(main.cmbAppliance.Items.Cast(Of String))
                main.mnuFileExit.PerformClick()
            End Sub
        timer.Start()

        ' This blocks until the timer's Exit click ends the loop, so the asserts below see what
        ' the timer recorded.
        Global.ObmeFen.My.Application.Run(New String() {})

        Assert.Equal("P3", title)
        Assert.Equal({"Select an Appliance", "Clothes Dryer", "Oscillating Fan", "Electric Oven", "Refrigerator", "Space Heater", "Flat Screen TV", "Laundry Washer", "Cloth Washer"}, items)
        Assert.Empty(Application.OpenForms.OfType(Of CalvoLor_P5))
    End Sub

    <Fact>
    Sub HelpAboutShowsWhatTheProgramIs()
        Using form As New CalvoLor_P5
            form.Show()
            Dim messages = Answer(Sub() form.mnuHelpAbout.PerformClick())
            Assert.Equal({"A Simple Appliance Cost Application."}, messages)
        End Using
    End Sub
End Class
