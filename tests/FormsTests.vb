''' <summary>
''' The memory, whitelist, operator and input settings, through the main window and the dialogs it opens.
''' </summary>
<Collection("UI")>
Public Class FormsTests
    Inherits UiTests

    ''' <summary>
    ''' The calculator's result box is read after each edit with no button pressed, so it must
    ''' recompute live; clearing Plugins takes 52 off, from 2252 to 2200.
    ''' </summary>
    <Fact>
    Public Sub MemoryCalculatorComputesLiveAndSetsTheMainWindow()
        Ui.Run(Sub()
                   Dim form = ShownMainWindow()
                   form.Button2.PerformClick()
                   ' Single fails if Button2 opens no calculator or more than one.
                   Dim calc = Application.OpenForms.OfType(Of Memory_form)().Single()
                   Assert.Equal("1052", calc.Recom_mem.Text)
                   calc.Players.Text = "40"
                   Assert.Equal("2252", calc.Recom_mem.Text)
                   calc.Plugins.Text = ""
                   Assert.Equal("2200", calc.Recom_mem.Text)
                   ' And and Or don't short-circuit, so every Refuses call here runs; the result
                   ' box refuses even a digit, while backspace, ChrW(8), must pass.
                   Assert.True(Refuses(calc.Players, "a"c) And Refuses(calc.Plugins, "-"c) And Refuses(calc.Recom_mem, "5"c))
                   Assert.False(Refuses(calc.Players, "7"c) Or Refuses(calc.Plugins, ChrW(8)))
                   ' Accepting copies the player count and the computed memory into the main
                   ' window and switches it to manual memory.
                   calc.Button1.PerformClick()
                   Assert.Equal("40", form.Players_max.Text)
                   Assert.True(form.memmen.Checked)
                   Assert.Equal("2200", form.memamount.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ManualMemoryMovesTheTrackbarAndUncheckingResetsIt()
        Ui.Run(Sub()
                   Dim form = ShownMainWindow()
                   form.memmen.Checked = True
                   Assert.True(form.memamount.Enabled)
                   Assert.False(form.mem.Enabled)
                   Dim steps As New List(Of Integer)
                   ' The expected steps fit one trackbar step per 500 MB above 750, rounded up:
                   ' 1250 gives 1, and 4251 gives (4251 - 750) / 500 = 7.002, so 8.
                   For Each mb In {"750", "751", "1250", "1750", "2250", "2750", "3250", "3750", "4250", "4251"}
                       form.memamount.Text = mb
                       steps.Add(form.mem.Value)
                   Next
                   Assert.Equal({0, 1, 1, 2, 3, 4, 5, 6, 7, 8}, steps)
                   Assert.True(Refuses(form.memamount, "x"c))
                   ' Unchecking puts the trackbar back on step 2 and locks the text box again.
                   form.memmen.Checked = False
                   Assert.Equal(2, form.mem.Value)
                   Assert.False(form.memamount.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub WhitelistButtonTogglesAndNamesAreKeptOnClose()
        Ui.Run(Sub()
                   Dim form = ShownMainWindow()
                   form.WhiteListButton.PerformClick()
                   Dim dialog = Application.OpenForms.OfType(Of Whitelist_Settings)().Single()
                   Assert.Equal("Disabled", dialog.Button1.Text)
                   ' Each press flips both the dialog's button and the main window's button, so
                   ' two presses bring both back to Disabled.
                   dialog.Button1.PerformClick()
                   Assert.Equal("Whitelist: Enabled", form.WhiteListButton.Text)
                   Assert.Equal("Enabled", dialog.Button1.Text)
                   dialog.Button1.PerformClick()
                   Assert.Equal("Whitelist: Disabled", form.WhiteListButton.Text)
                   Assert.Equal("Disabled", dialog.Button1.Text)
                   dialog.Whitelist_Text.Text = "alice" & vbCrLf & "bob"
                   ' The names are read from the shared menual.Whitelist_list after closing;
                   ' UiTests.Dispose empties it for the next test.
                   dialog.Close()
                   Assert.Equal("alice" & vbCrLf & "bob", menual.Whitelist_list)
               End Sub)
    End Sub

    <Fact>
    Public Sub OperatorListIsKeptAsItIsEdited()
        Ui.Run(Sub()
                   Dim form = ShownMainWindow()
                   form.Button3.PerformClick()
                   Dim dialog = Application.OpenForms.OfType(Of Op_list)().Single()
                   ' The operator list reaches menual.Operator_list straight after the edit, with
                   ' the dialog still open.
                   dialog.OP_LIST_TXT.Text = "alice"
                   Assert.Equal("alice", menual.Operator_list)
               End Sub)
    End Sub

    <Fact>
    Public Sub NumericBoxesTakeDigitsOnlyAndViewDistanceStopsAt14()
        Ui.Run(Sub()
                   Dim form = ShownMainWindow()
                   ' box.Name is the assertion message, so a failure names the box at fault.
                   For Each box In {form.Port, form.Players_max, form.Build_Height, form.Protection, form.View_Distance}
                       Assert.True(Refuses(box, "a"c), box.Name)
                       Assert.False(Refuses(box, "5"c) Or Refuses(box, ChrW(8)), box.Name)
                   Next
                   ' Setting Text directly, with no key press, must still clamp: 20 comes back as
                   ' 14, while 9 is kept.
                   form.View_Distance.Text = "20"
                   Assert.Equal("14", form.View_Distance.Text)
                   form.View_Distance.Text = "9"
                   Assert.Equal("9", form.View_Distance.Text)
               End Sub)
    End Sub

End Class
