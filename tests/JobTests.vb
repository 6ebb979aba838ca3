Imports System.IO
Imports Kille_3._1

' One short test for each task a user does in the program, through Form1 as the program joins it.
Public Class JobTests
    ''' <summary>
    ''' Starts the application through its own entry point, whose Run blocks this thread until the
    ''' main window closes, so a 50 ms timer waits for the first open form, records the grid item
    ''' count and menu captions, and closes it to let Run return before the asserts.
    ''' </summary>
    <Fact>
    Sub Start_OpensTheMainWindowWithItsMenusAndSixteenGridItems()
        Ui.OnThread(Sub()
                        Dim seen As Form = Nothing, items = 0, menus As String() = Nothing
                        Dim timer As New Windows.Forms.Timer With {.Interval = 50}
                        AddHandler timer.Tick, Sub()
                                                   If Application.OpenForms.Count = 0 Then Return
                                                   timer.Stop()
                                                   seen = Application.OpenForms(0)
                                                   items = Ui.Grid(seen).Item.Count
                                                   menus = CType(seen, Form1).MenuStrip1.Items.Cast(Of ToolStripItem).Select(Function(i) i.Text).ToArray()
                                                   seen.Close()
                                               End Sub
                        timer.Start()
                        Kille_3._1.My.MyProject.Application.Run({})
                        Assert.IsType(Of Form1)(seen)
                        Assert.Equal("Kille 3.1", seen.Text)
                        Assert.Equal({"&Menu", "&Processing", "&Graph", "&Window", "&Help"}, menus)
                        Assert.Equal(16, items)
                    End Sub)
    End Sub

    <Fact>
    Sub OpenData_FillsTheInputGridTitleAndFileItems()
        Dim data = Ui.LinearData()
        Ui.Run(Sub(f)
                   Ui.Open(f, data)
                   Dim items = Ui.Grid(f).Item
                   Assert.Equal("Kille 3.1 - " & Path.GetFileNameWithoutExtension(data), f.Text)
                   ' 2000-01-01 to 2009-12-31 is 3653 days (3650 plus the leap days of 2000, 2004
                   ' and 2008); one row is subtracted for the grid's row kept for new entries.
                   Assert.Equal(3653, f.DataGridView1.Rows.Count - 1)
                   Assert.Equal("2000-01-01", f.DataGridView1.Rows(0).Cells(0).Value)
                   Assert.Equal({Path.GetFileName(data), data}, {items(0).Value, items(1).Value})
                   ' Items 2 to 5 hold the file's first and last dates and then the analysis
                   ' period, which opens as the whole file.
                   Assert.Equal({#1/1/2000#, #12/31/2009#, #1/1/2000#, #12/31/2009#}, items.Skip(2).Take(4).Select(Function(i) CDate(i.Value)))
                   ' Items 6 and 7 are the Row Start and Row End ranks, 10 and 83 by default.
                   Assert.Equal({10, 83}, {items(6).Value, items(7).Value})
               End Sub)
    End Sub

    <Fact>
    Sub CloseData_Yes_ClearsTheGridsSeriesAndItems()
        Dim data = Ui.LinearData()
        Ui.Run(Sub(f)
                   Ui.Open(f, data)
                   f.SelectMinMonthlyValuesToolStripMenuItem.PerformClick()
                   f.LinearRegressionToolStripMenuItem.PerformClick()
                   ' The Yes answer is queued before the click because the question's modal loop
                   ' keeps PerformClick from returning until Ui.Answer's timer presses it.
                   Dim asked = Ui.Answer(Ui.Press("Yes"))
                   f.ToolStripButton6.PerformClick()
                   Assert.Equal({"Can you really clear all data from aplication?"}, asked)
                   Assert.Equal(0, f.DataGridView1.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
                   Assert.Equal(0, f.DataGridView2.Columns.Count)
                   Assert.All(Ui.Grid(f).Item, Sub(i) Assert.Equal("", i.Value))
                   ' Series 0 and 1 were filled by the two steps above; all three must be empty
                   ' after the clear.
                   Assert.Equal({0, 0, 0}, f.Chart1.Series.Take(3).Select(Function(s) s.Points.Count))
                   Assert.Equal("Kille 3.1", f.Text)
                   ' With no data loaded the result view is expected to keep the chart hidden;
                   ' after reopening, selecting minimums makes it visible again.
                   f.ResultGraphToolStripMenuItem.PerformClick()
                   Assert.False(f.Chart1.Visible)
                   Ui.Open(f, data)
                   f.ResultGraphToolStripMenuItem.PerformClick()
                   f.SelectMinMonthlyValuesToolStripMenuItem.PerformClick()
                   Assert.True(f.Chart1.Visible)
               End Sub)
    End Sub

    <Fact>
    Sub SaveResult_WritesTheTableOverTheChosenFileRoundedToFourPlaces()
        ' Since 7 and 120 share no factor, (k * 7) Mod 120 takes each of 0 to 119 once over the
        ' 120 months, so the minimums are 1, 4/3, ..., 1 + 119/3 shuffled; sorted, the first two
        ' are 1 and 1.3333 after rounding.
        Dim data = Ui.DataFile(10, Function(k) 1 + ((k * 7) Mod 120) / 3)
        Dim saved = Ui.TempFile(".txt")
        ' A line already in the chosen file must not survive: the header is expected as the first
        ' line read back.
        File.WriteAllText(saved, "kept" & vbCrLf)
        Ui.Run(Sub(f)
                   Ui.Open(f, data)
                   f.SelectMinMonthlyValuesToolStripMenuItem.PerformClick()
                   f.LinearRegressionToolStripMenuItem.PerformClick()
                   f.ExponentialRegressionToolStripMenuItem.PerformClick()
                   ' The click opens the save dialog and then a message, answered in that order.
                   Ui.Answer(Ui.Choose(saved), Ui.Press("OK"))
                   f.ToolStripButton5.PerformClick()
               End Sub)
        Dim lines = File.ReadAllLines(saved)
        Assert.Equal("Min_Month" & vbTab & "Lin_Reg" & vbTab & "Exp_Reg" & vbTab, lines(0))
        ' 120 data rows, one minimum for each month of ten years.
        Assert.Equal(120, lines.Length - 1)
        ' Every line ends with a tab, so the split yields an empty last field.
        Assert.Equal({"1", "1", "1", ""}, lines(1).Split(vbTab))
        Assert.Equal({"1.3333", "1.3333", "1.3333", ""}, lines(2).Split(vbTab))
    End Sub

    <Fact>
    Sub EndKille_Yes_EndsTheProcess()
        ' Runs this test assembly as a separate process with the argument end, whose
        ' ChildProcess.Main answers Yes to the End menu command; Main returns 2 or 3 otherwise, so
        ' exit code 0 within two minutes means the program ended the process.
        Dim child = Process.Start(New ProcessStartInfo("mono", """" & GetType(JobTests).Assembly.Location & """ end") With {.UseShellExecute = False})
        Assert.True(child.WaitForExit(120000))
        Assert.Equal(0, child.ExitCode)
    End Sub

    ''' <summary>
    ''' ToolStripButton9 and the Input Data item are expected to move between tabs 1 and 0, with the
    ''' menu and button checks and the processing buttons following the tab.
    ''' </summary>
    <Fact>
    Sub SwitchView_ChangesTheTabTheMenuChecksAndTheProcessingButtons()
        Ui.Run(Sub(f)
                   f.ToolStripButton9.PerformClick()
                   Assert.Equal(1, f.TabControl1.SelectedIndex)
                   Assert.True(f.ResultGraphToolStripMenuItem.Checked And Not f.InputDataToolStripMenuItem.Checked)
                   Assert.True(f.ToolStripButton3.Visible And f.ToolStripButton25.Visible And f.ToolStripDropDownButton1.Visible)
                   f.InputDataToolStripMenuItem.PerformClick()
                   Assert.Equal(0, f.TabControl1.SelectedIndex)
                   Assert.True(f.InputDataToolStripMenuItem.Checked And f.ToolStripButton7.Checked And Not f.ToolStripButton9.Checked)
                   Assert.False(f.ToolStripButton3.Visible Or f.ToolStripButton12.Visible)
               End Sub)
    End Sub

    <Fact>
    Sub UsersManual_HandsOnThePdfBesideTheProgramWithoutAMessage()
        Dim manual = "", asked As List(Of String) = Nothing
        Ui.Run(Sub(f)
                   ' OK is queued so that an unexpected message would be closed instead of
                   ' blocking the click; the list staying empty shows no message came.
                   asked = Ui.Answer(Ui.Press("OK"))
                   f.ToolStripButton1.PerformClick()
                   manual = Kille_3._1.My.MyProject.Application.Info.DirectoryPath & "/Kille 3.1 - User's Manual.pdf"
               End Sub)
        Assert.True(File.Exists(manual))
        Assert.Empty(asked)
    End Sub

    <Fact>
    Sub About_OpensTheAboutWindowThatOkCloses()
        Dim title = "", product = ""
        Ui.Run(Sub(f)
                   ' The About window is modal, so its caption and link text are read and OKButton
                   ' pressed from inside its loop by the queued step; once the click returns, no
                   ' About window may remain open.
                   Ui.Answer(Sub(about)
                                 title = about.Text
                                 product = CType(about, Form2).LinkLabel1.Text
                                 CType(about, Form2).OKButton.PerformClick()
                             End Sub)
                   f.AboutAMn10ToolStripMenuItem.PerformClick()
                   Assert.Empty(Application.OpenForms.OfType(Of Form2))
               End Sub)
        Assert.Equal("Kille", title)
        Assert.Equal("http://software.example", product)
    End Sub

    <Fact>
    Sub SelectMinimums_SortsOneMinimumAMonthIntoMinMonthAndSeriesZero()
        ' Minimums 1.000 to 1.119 in steps of 0.001, shuffled by the same Mod 120 walk;
        ' ToolStripButton3 must sort them into Min_Month in rising order and chart all 120.
        Dim data = Ui.DataFile(10, Function(k) 1 + ((k * 7) Mod 120) / 1000)
        Ui.Run(Sub(f)
                   Ui.Open(f, data)
                   f.ToolStripButton3.PerformClick()
                   Assert.Equal(Enumerable.Range(0, 120).Select(Function(i) CDec(1 + i / 1000)), Ui.Column(f, 0))
                   Assert.Equal(120, f.Chart1.Series(0).Points.Count)
                   ' The Row End slider tops out at 119, one less than the count of minimums.
                   Assert.Equal(119, f.TrackBar2.Maximum)
               End Sub)
    End Sub

    <Fact>
    Sub LinearRegression_FitsRowStartToRowEndOnMinimumsRisingByAFixedStep()
        Dim data = Ui.LinearData()
        Ui.Run(Sub(f)
                   Ui.Open(f, data)
                   f.SelectMinMonthlyValuesToolStripMenuItem.PerformClick()
                   f.ToolStripButton8.PerformClick()
                   Dim items = Ui.Grid(f).Item
                   Assert.Equal(Ui.Column(f, 0), Ui.Column(f, 1))
                   ' Rank r has minimum 2r, and ranks 10 to 83 are fitted at x = 1 to 74, so the
                   ' line is y = 2x + 18 (x = 1 gives 20); item 15 is the mean of all minimums, (2
                   ' + 240) / 2 = 121.
                   Assert.Equal({2.0, 18, 1, 121}, {items(8).Value, items(9).Value, items(11).Value, items(15).Value}.Select(Function(v) CDbl(v)))
                   ' 74 points, one for each rank from 10 to 83.
                   Assert.Equal(74, f.Chart1.Series(1).Points.Count)
                   Ui.Slide(f.TrackBar1, 82)
                   f.ToolStripButton8.PerformClick()
                   ' With Row Start at 82, rank 82 (value 164) sits at x = 1, so the intercept
                   ' becomes 164 - 2 = 162.
                   Assert.Equal(162.0, CDbl(items(9).Value))
               End Sub)
    End Sub

    <Fact>
    Sub ExponentialRegression_FitsTheLog10LineOnMinimumsRisingByAFixedFactor()
        ' Minimums are 1.02 raised to 1 through 120, so sorted rank r holds 1.02^r and its log10
        ' rises by a fixed step.
        Dim data = Ui.DataFile(10, Function(k) 1.02 ^ ((k * 7) Mod 120 + 1))
        Ui.Run(Sub(f)
                   Ui.Open(f, data)
                   f.SelectMinMonthlyValuesToolStripMenuItem.PerformClick()
                   f.LinearRegressionToolStripMenuItem.PerformClick()
                   f.ToolStripButton10.PerformClick()
                   Dim observed = Ui.Column(f, 0), modelled = Ui.Column(f, 2)
                   ' Indices 83 to 119 are ranks 84 to 120, those past Row End, where the model
                   ' must match the observed minimums to six places.
                   Assert.All(Enumerable.Range(83, 37), Sub(i) Assert.Equal(observed(i), modelled(i), 6))
                   Assert.Equal(Math.Round(observed.Average(), 4), CDec(Ui.Grid(f).Item(15).Value))
                   ' 111 = 120 - 10 + 1 points run from Row Start to the last rank and 38 = 120 -
                   ' 83 + 1 from Row End on; Row Start 82 below leaves 120 - 82 + 1 = 39.
                   Assert.Equal({111, 38}, {f.Chart1.Series(2).Points.Count, f.Chart1.Series(3).Points.Count})
                   Ui.Slide(f.TrackBar1, 82)
                   f.ToolStripButton10.PerformClick()
                   Assert.Equal(39, f.Chart1.Series(2).Points.Count)
               End Sub)
        ' Minimums 2, 4, ..., 240: the fit takes log10 of ranks 10 to 83 at x = 1..74.
        data = Ui.LinearData()
        Ui.Run(Sub(f)
                   Ui.Open(f, data)
                   f.SelectMinMonthlyValuesToolStripMenuItem.PerformClick()
                   f.ExponentialRegressionToolStripMenuItem.PerformClick()
                   Dim y = Enumerable.Range(10, 74).Select(Function(rank) Math.Log10(2 * rank)).ToArray()
                   ' k runs 0 to 73 for x = 1 to 74, so k - 36.5 is x less its mean 37.5 and the
                   ' quotient is the least-squares slope of y.
                   Dim slope = Enumerable.Range(0, 74).Sum(Function(k) (k - 36.5) * (y(k) - y.Average())) / Enumerable.Range(0, 74).Sum(Function(k) (k - 36.5) ^ 2)
                   ' Row 109 holds rank 110, at x = 110 - 9 = 101; the fitted line passes through
                   ' the means, so its log10 there is the mean of y plus slope times 63.5, checked
                   ' to four places after undoing the log.
                   Assert.Equal(10 ^ (y.Average() + slope * (101 - 37.5)), CDbl(Ui.Column(f, 2)(109)), 4)
               End Sub)
    End Sub

    <Fact>
    Sub DynamicRedrawing_RecomputesWhenASliderMovesAndOnlyTheLineWhenAsked()
        ' Minimums 1 + j²/100 curve upward, so the fitted slope differs for each Row Start and any
        ' recomputation changes it.
        Dim data = Ui.DataFile(10, Function(k) 1 + ((k * 7) Mod 120) ^ 2 / 100)
        Ui.Run(Sub(f)
                   Dim slope = Function() Ui.Grid(f).Item(8).Value
                   Ui.Open(f, data)
                   f.SelectMinMonthlyValuesToolStripMenuItem.PerformClick()
                   f.LinearRegressionToolStripMenuItem.PerformClick()
                   f.ExponentialRegressionToolStripMenuItem.PerformClick()
                   Dim before = slope()
                   Ui.Slide(f.TrackBar1, 20)
                   ' Without dynamic redrawing a slider move leaves the fit as it was.
                   Assert.Equal(before, slope())
                   f.ToolStripButton12.PerformClick()
                   Assert.True(f.DynamicRedrawingToolStripMenuItem.Checked)
                   Ui.Slide(f.TrackBar1, 30)
                   Assert.NotEqual(before, slope())
                   ' 91 = 120 - 30 + 1 points, from the new Row Start to the last rank.
                   Assert.Equal(91, f.Chart1.Series(2).Points.Count)
                   f.RedrawOnlyLinearRegressionToolStripMenuItem.PerformClick()
                   before = slope()
                   Ui.Slide(f.TrackBar1, 40)
                   Assert.NotEqual(before, slope())
                   ' With only the linear line redrawn, series 2 is expected to be cleared rather
                   ' than refitted.
                   Assert.Equal(0, f.Chart1.Series(2).Points.Count)
               End Sub)
    End Sub

    <Fact>
    Sub RankSliders_GridItemsFollowAndRowStartStaysBelowRowEnd()
        Dim data = Ui.LinearData()
        Ui.Run(Sub(f)
                   Ui.Open(f, data)
                   Dim items = Ui.Grid(f).Item
                   Ui.Slide(f.TrackBar2, 50)
                   Assert.Equal(50, items(7).Value)
                   ' Two OK answers are queued, one for each refused move below.
                   Dim asked = Ui.Answer(Ui.Press("OK"), Ui.Press("OK"))
                   Ui.Slide(f.TrackBar1, 60)
                   ' After the refused move Row Start and its item are expected at 9, and after
                   ' the next refusal Row End and its item at 49.
                   Assert.Equal({9, 9}, {f.TrackBar1.Value, items(6).Value})
                   Ui.Slide(f.TrackBar2, 5)
                   Assert.Equal({49, 49}, {f.TrackBar2.Value, items(7).Value})
                   Assert.Equal({"The Start Row parameter can not be higher than End Row parameter.", "The end row can not be lower than start row."}, asked)
               End Sub)
    End Sub

    <Fact>
    Sub EditTheGrid_HoldsTheAnalysisPeriodInsideTheFilesDates()
        Dim data = Ui.LinearData()
        Ui.Run(Sub(f)
                   Ui.Open(f, data)
                   Dim items = Ui.Grid(f).Item
                   ' Two OK answers are queued for the two out-of-range dates; the accepted third
                   ' edit must add no message.
                   Dim asked = Ui.Answer(Ui.Press("OK"), Ui.Press("OK"))
                   Ui.Edit(f, "Analysis Start", "1999-06-01")
                   Ui.Edit(f, "Analysis End", "2011-01-01")
                   ' Dates outside the file's first and last days are refused, leaving the period
                   ' at 2000-01-01 to 2009-12-31.
                   Assert.Equal({#1/1/2000#, #12/31/2009#}, {items(4).Value, items(5).Value})
                   Ui.Edit(f, "Analysis Start", "2001-03-01")
                   Assert.Equal(#3/1/2001#, items(4).Value)
                   Assert.Equal(2, asked.Count)
                   Assert.StartsWith("Start of selected period for analysis can not be lower than ", asked(0))
                   Assert.StartsWith("Start of selected period for analysis can not be higher  than ", asked(1))
               End Sub)
    End Sub

    <Fact>
    Sub YAxis_SwitchesTheChartBetweenLinearAndLogarithmic()
        Ui.Run(Sub(f)
                   f.LogarithmicToolStripMenuItem.PerformClick()
                   Assert.True(f.Chart1.ChartAreas(0).AxisY.IsLogarithmic)
                   ' The menu items also set the drop-down's caption to the chosen scale.
                   Assert.Equal("Y Axis - Logarithmic", f.ToolStripDropDownButton1.Text)
                   f.LinearToolStripMenuItem.PerformClick()
                   Assert.False(f.Chart1.ChartAreas(0).AxisY.IsLogarithmic)
                   Assert.Equal("Y Axis - Linear", f.ToolStripDropDownButton1.Text)
               End Sub)
    End Sub

    <Fact>
    Sub SaveGraph_WritesTheChartInTheFormatOfTheExtension()
        Dim data = Ui.LinearData(), png = Ui.TempFile(".png"), bmp = Ui.TempFile(".bmp")
        Ui.Run(Sub(f)
                   Ui.Open(f, data)
                   f.SelectMinMonthlyValuesToolStripMenuItem.PerformClick()
                   For Each picture In {png, bmp}
                       Ui.Answer(Ui.Choose(picture))
                       f.ToolStripButton25.PerformClick()
                   Next
               End Sub)
        ' A PNG file begins with byte 89 hex and the letters PNG, a BMP file with the letters BM.
        Assert.Equal({&H89, &H50, &H4E, &H47}, File.ReadAllBytes(png).Take(4).Select(Function(b) CInt(b)))
        Assert.Equal("BM", Text.Encoding.ASCII.GetString(File.ReadAllBytes(bmp), 0, 2))
    End Sub

    <Fact>
    Sub GraphSettings_EditsTheMainWindowsChartAndCloseClosesIt()
        Ui.Run(Sub(f)
                   f.SettingsToolStripMenuItem.PerformClick()
                   Dim settings = Application.OpenForms.OfType(Of GraphSettings).Single()
                   ' Assert.Same requires the settings grid to edit the main window's own Chart1
                   ' object.
                   Assert.Same(f.Chart1, Ui.Grid(settings).SelectedObject)
                   settings.Button1.PerformClick()
                   Assert.Empty(Application.OpenForms.OfType(Of GraphSettings))
               End Sub)
    End Sub

    <Fact>
    Sub Ln_SumsItsOwnSeries()
        ' ln 3 = 1.098612..., which rounds to 1.0986.
        Ui.Run(Sub(f) Assert.Equal(1.0986, Math.Round(f.Ln(3), 4)))
    End Sub
End Class
