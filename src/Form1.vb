' Loads a tab-separated series of dated values into DataGridView1 and reduces it to one minimum
' per run of same-month rows inside an analysis period. Those minimums are sorted ascending into
' DataGridView2, a straight line and an exponential curve are fitted to a chosen rank range, and
' the results are charted and averaged into the property grid. PropertyGridEx1 is the shared
' store: Form1_Load creates sixteen items that the other handlers read and write by index, and
' TrackBar1 and TrackBar2 mirror items 6 and 7, the 1-based first and last rank of the fit. The
' steps build on each other in order: opening a file sets the period, and selecting minimums
' rebuilds DataGridView2 and the slider ranges. LinearnaFunkcia then fills the Lin_Reg column,
' which ExponencialnaFunkcia reads for its fourth chart series. StupenRoboty records how far that
' sequence has run, and property edits trigger a redraw only once it is above zero and dynamic
' redrawing is checked.
Imports System.Windows.Forms.DataVisualization.Charting

Public Class Form1

    ''' <summary>
    ''' Mirrors the dynamic-redrawing toggle: both toggle handlers flip it together with
    ''' ToolStripButton12.Checked and the menu item's check. The redraw decisions elsewhere test
    ''' ToolStripButton12.Checked rather than this field.
    ''' </summary>
    Private Dynamic As Boolean = False
    ''' <summary>
    ''' Progress of the analysis: 0 after clearing, 1 after minimums are selected, 2 after the
    ''' linear fit and 3 after the exponential fit. PropertyValueChanged reads it to allow redraws
    ''' once it is above zero.
    ''' </summary>
    Private StupenRoboty As Integer

    Private Sub OpenDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenDataToolStripMenuItem.Click
        ' With On Error Resume Next a failing statement is skipped and the next one runs, so a
        ' data line without a tab, for example, leaves its value cell empty instead of stopping
        ' the load.
        On Error Resume Next
        OpenFileDialog1.Filter = "Text document (*.txt)|*.TXT"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Title = "Open Data"
        OpenFileDialog1.ShowDialog()
        ' FileName is reset to empty before the dialog opens, so an empty name here means no file
        ' was chosen and nothing changes.
        If OpenFileDialog1.FileName = "" Then
        Else
            Me.Text = "Kille 3.1 - Openning..."
            Me.Cursor = Cursors.WaitCursor
            Dim Reader As New System.IO.StreamReader(OpenFileDialog1.FileName)
            Dim riadok As String = ""
            Dim polia() As String
            Dim i As Integer
            Dim dalsiaPoloka, prvaPoloka, dataminimal, datamaximal As Date
            ' The first line is read and discarded as a header, and the second read gives the
            ' first data row. The loop ends when ReadLine returns Nothing at the end of the file.
            riadok = Reader.ReadLine
            riadok = Reader.ReadLine
            DataGridView1.Rows.Clear()
            i = 0
            Do While Not riadok Is Nothing
                ' Field 0 is the date and field 1 the value; any further fields are ignored. The
                ' grid keeps an empty new row at the end, so after Rows.Add the row just added
                ' sits at Count - 2.
                polia = riadok.Split(vbTab)
                DataGridView1.Rows.Add()
                DataGridView1.Rows.Item(DataGridView1.Rows.Count - 2).Cells(0).Value = polia(0)
                DataGridView1.Rows.Item(DataGridView1.Rows.Count - 2).Cells(1).Value = polia(1)
                riadok = Reader.ReadLine
            Loop
            Reader.Close()

            Me.Text = "Kille 3.1 - " & System.IO.Path.GetFileNameWithoutExtension(OpenFileDialog1.FileName)
            PropertyGridEx1.Item(0).Value = OpenFileDialog1.SafeFileName
            PropertyGridEx1.Item(1).Value = OpenFileDialog1.FileName

            ComboBox1.Items.Clear()
            ComboBox2.Items.Clear()

            ' Builds the year lists by adding a year only when it is greater than the last one
            ' added, so a file in date order gives each year once, ascending. For rows dated
            ' 1990-01, 1990-02 and 1991-01 the lists get 1990 and 1991. The loop also visits the
            ' trailing empty row, which adds no year.
            prvaPoloka = CDate(DataGridView1.Rows.Item(0).Cells.Item(0).Value)
            ComboBox1.Items.Add(prvaPoloka.Year)
            ComboBox2.Items.Add(prvaPoloka.Year)
            For i = 1 To DataGridView1.Rows.Count - 1
                dalsiaPoloka = CDate(DataGridView1.Rows.Item(i).Cells.Item(0).Value)
                If dalsiaPoloka.Year > prvaPoloka.Year Then
                    prvaPoloka = dalsiaPoloka
                    ComboBox1.Items.Add(prvaPoloka.Year)
                    ComboBox2.Items.Add(prvaPoloka.Year)
                End If
            Next i


            ' The first and last data rows are taken as the file's date bounds, which holds when
            ' the file is in date order. They fill both the file range (items 2 and 3) and the
            ' analysis period (items 4 and 5), so the whole file is analysed until the user
            ' narrows it.
            dataminimal = DataGridView1.Rows(0).Cells(0).Value
            datamaximal = DataGridView1.Rows(DataGridView1.Rows.Count - 2).Cells(0).Value

            PropertyGridEx1.Item(2).Value = dataminimal
            PropertyGridEx1.Item(3).Value = datamaximal
            PropertyGridEx1.Item(4).Value = dataminimal
            PropertyGridEx1.Item(5).Value = datamaximal
            ' Initial 1-based ranks for the start and end of the regression range; the sliders
            ' below are set from them.
            PropertyGridEx1.Item(6).Value = 10
            PropertyGridEx1.Item(7).Value = 83

            'Linear Regression 
            TrackBar1.Value = PropertyGridEx1.Item(6).Value
            TrackBar2.Value = PropertyGridEx1.Item(7).Value

            'Open Input Data
            InputDataToolStripMenuItem.PerformClick()

            ' Zeroes the result items 8 to 15 so that figures from a previously loaded file are
            ' not shown against the new one.
            For i = 8 To 15
                PropertyGridEx1.Item(i).Value = 0
            Next i


            PropertyGridEx1.Refresh()
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' After a Yes answer, empties all three grids, hides the chart and blanks the sixteen property
    ''' items. It also sets StupenRoboty back to 0, so property edits no longer trigger redraws
    ''' until minimums are selected again.
    ''' </summary>
    Private Sub CloseDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseDataToolStripMenuItem.Click
        On Error Resume Next
        Dim result As String
        Dim i As Integer
        result = MsgBox("Can you really clear all data from aplication?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.Question)
        If result = vbYes Then
            Me.Cursor = Cursors.WaitCursor
            Me.Text = My.Application.Info.Title
            DataGridView1.Rows.Clear()
            DataGridView2.Columns.Clear()
            DataGridView3.Rows.Clear()
            Chart1.Visible = False
            For i = 0 To 15
                PropertyGridEx1.Item(i).Value = ""
            Next i
            StupenRoboty = 0
            PropertyGridEx1.Refresh()
            Chart1.Series(0).Points.Clear()
            Chart1.Series(1).Points.Clear()
            Chart1.Series(2).Points.Clear()
            Me.Cursor = Cursors.Default
        Else : Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' After a Yes answer, End stops the whole application at once, without the form's normal
    ''' closing sequence.
    ''' </summary>
    Private Sub CloseAMn10ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseAMn10ToolStripMenuItem.Click
        On Error Resume Next
        Dim result As String
        result = MsgBox("Can you really close aplication?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.Question)
        If result = vbYes Then
            End
        Else : Exit Sub
        End If
    End Sub

    Private Sub SaveResultToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveResultToolStripMenuItem.Click
        On Error Resume Next
        Dim i, j, RowMax, ColMax As Integer
        Dim vystup, nadpis As String
        ' Count - 2 is the last minimum, just above the empty new row.
        RowMax = DataGridView2.Rows.Count - 2
        ' ColMax is the last column index, so every column of DataGridView2 is written, Lin_Reg
        ' and Exp_Reg included.
        ColMax = DataGridView2.Columns.Count - 1
        vystup = ""
        nadpis = Me.Text
        Me.Cursor = Cursors.WaitCursor
        Dim SaveFD As New SaveFileDialog
        Dim Writer As System.IO.StreamWriter

        SaveFD.Filter = "Text Files (*.txt)|*.txt|Excel files (*.xls)|*.xls|Word files (*.doc)|*.doc|Rich Text Files (*.rtf)|*.rtf "
        SaveFD.CheckPathExists = True
        SaveFD.Title = "Save data"
        SaveFD.ShowDialog()

        If SaveFD.FileName <> "" Then
            Me.Text = My.Application.Info.Title & " " & "Saving Results..."
            ' The first line written holds the column headers, each followed by a tab.
            For j = 0 To ColMax
                vystup = vystup & DataGridView2.Columns(j).HeaderText & vbTab
            Next j

            ' CreateText replaces an existing file, whose overwrite the dialog has confirmed. Whatever
            ' extension is chosen, the content is tab-separated text with values rounded to 4 places.
            Writer = System.IO.File.CreateText(SaveFD.FileName)
            Writer.WriteLine(vystup)
            vystup = ""

            'Fill cells
            For i = 0 To RowMax
                For j = 0 To ColMax
                    ' A cell cleared to an empty string, such as Exp_Reg after LinearnaFunkcia,
                    ' cannot be rounded. On Error Resume Next then skips the whole append, so that
                    ' line has no field for the cell, not even its tab.
                    vystup = vystup & Math.Round(DataGridView2.Rows(i).Cells(j).Value, 4) & vbTab
                Next j
                Writer.WriteLine(vystup)
                vystup = ""
            Next i
            Writer.Flush()
            Writer.Close()
        End If
        ' The title goes back to the one before the save, which names the data file.
        Me.Text = nadpis
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Each toolbar button here only forwards to its menu item through PerformClick, so the menu
    ''' handler is the one place where each action is carried out.
    ''' </summary>
    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        OpenDataToolStripMenuItem.PerformClick()
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        SaveResultToolStripMenuItem.PerformClick()
    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        CloseDataToolStripMenuItem.PerformClick()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        CloseAMn10ToolStripMenuItem.PerformClick()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        UsersManualToolStripMenuItem.PerformClick()
    End Sub

    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        InputDataToolStripMenuItem.PerformClick()

    End Sub

    Private Sub ToolStripButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton9.Click
        ResultGraphToolStripMenuItem.PerformClick()
    End Sub

    ''' <summary>
    ''' Switches to the input tab and hides the toolbar controls that act on results.
    ''' ResultGraphToolStripMenuItem_Click does the reverse, and the two must list the same controls
    ''' to stay in step.
    ''' </summary>
    Private Sub InputDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InputDataToolStripMenuItem.Click
        InputDataToolStripMenuItem.Checked = True
        ResultGraphToolStripMenuItem.Checked = False
        TabControl1.SelectedIndex = 0
        ToolStripButton7.Checked = True
        ToolStripButton9.Checked = False
        ToolStripSeparator6.Visible = False
        ToolStripButton3.Visible = False
        ToolStripButton8.Visible = False
        ToolStripButton10.Visible = False
        ToolStripButton12.Visible = False
        ToolStripButton25.Visible = False
        ToolStripSeparator8.Visible = False
        ToolStripDropDownButton1.Visible = False
    End Sub

    Private Sub ResultGraphToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResultGraphToolStripMenuItem.Click
        InputDataToolStripMenuItem.Checked = False
        ResultGraphToolStripMenuItem.Checked = True
        TabControl1.SelectedIndex = 1
        ToolStripButton7.Checked = False
        ToolStripButton9.Checked = True
        ToolStripSeparator6.Visible = True
        ToolStripButton3.Visible = True
        ToolStripButton8.Visible = True
        ToolStripButton10.Visible = True
        ToolStripButton12.Visible = True
        ToolStripButton25.Visible = True
        ToolStripSeparator8.Visible = True
        ToolStripDropDownButton1.Visible = True

    End Sub

    ''' <summary>
    ''' Looks for the manual next to the executable and opens it with Process.Start, which hands the
    ''' file to the program the shell associates with it.
    ''' </summary>
    Private Sub UsersManualToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsersManualToolStripMenuItem.Click
        On Error Resume Next
        Dim FileUM As String
        Me.Cursor = Cursors.WaitCursor
        FileUM = My.Application.Info.DirectoryPath & "/" & "Kille 3.1 - User's Manual.pdf"
        If System.IO.File.Exists(FileUM) Then
            Process.Start(FileUM)
        Else
            MsgBox("The user's manual file (" & FileUM & ") is not exist.", MsgBoxStyle.Exclamation)
        End If
        Me.Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Creates the sixteen property items in a fixed order, and that order is the index map the
    ''' other handlers rely on: 0 and 1 are the file name and path, 2 and 3 the file's first and
    ''' last date, and 4 and 5 the analysis period. Items 6 and 7 are the regression rank range, 8
    ''' to 11 the linear slope, intercept, forecast and R-squared, 12 to 14 the exponential group,
    ''' and 15 the averaged result. Inserting or reordering an Add call shifts every index used
    ''' elsewhere.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor

        With PropertyGridEx1

            .Item.Add("File Name", "", True, "1. Input File Properties", "Input File Name", True)
            .Item.Add("File Path", "", True, "1. Input File Properties", "Input File Path", True)
            .Item.Add("Start File Path", CType(Nothing, Date), True, "1. Input File Properties", "Start Year of Input File Path", True)
            .Item.Add("End File Path", CType(Nothing, Date), True, "1. Input File Properties", "End Year of Input File Path", True)
            .Item.Add("Analysis Start", CType(Nothing, Date), False, "2. Time Period Selection", "Start Year of Goundwater Outflow Calculation", True)
            .Item.Add("Analysis End", CType(Nothing, Date), False, "2. Time Period Selection", "End Year of Goundwater Outflow Calculation", True)
            .Item.Add("Row Start", CType(Nothing, Integer), False, "3. Linear Regression", "Start Year of Linear Regression", True)
            .Item.Add("Row End", CType(Nothing, Integer), False, "3. Linear Regression", "End Year of Linear Regression", True)
            .Item.Add("Slope", CType(Nothing, Decimal), False, "3. Linear Regression", "Slope of Linear Regression", True)
            .Item.Add("Intercept", CType(Nothing, Decimal), False, "3. Linear Regression", "Intercept of Linear Regression", True)
            .Item.Add("Forecast", CType(Nothing, Decimal), False, "3. Linear Regression", "Forecast of Linear Regression", False)
            .Item.Add("R-Squared", CType(Nothing, Decimal), False, "3. Linear Regression", "R_Squared of Linear Regression", True)
            .Item.Add("Intercept", CType(Nothing, Decimal), False, "4. Exponential Regression", "Exponential of Linear Regression", False)
            .Item.Add("Slope", CType(Nothing, Decimal), False, "4. Exponential Regression", "Slope of Exponential Regression", False)
            .Item.Add("R-Squared", CType(Nothing, Decimal), False, "4. Exponential Regression", "R_Squared of Exponential Regression", False)
            .Item.Add("GW Outflow", CType(Nothing, Decimal), False, "5. Result Value", "Average Groundwater Outflow for Selected Period", True)
        End With

        Chart1.Series(0).Points.Clear()
        Chart1.Series(1).Points.Clear()
        Chart1.Series(2).Points.Clear()
        ' 420 matches the height the dynamic-redrawing toggles set when dynamic mode is off, which
        ' is the starting state of Dynamic.
        Chart1.Height = 420


        PropertyGridEx1.Refresh()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub AboutAMn10ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutAMn10ToolStripMenuItem.Click
        Form2.ShowDialog()
    End Sub

    'Linear Regression 
    Sub LinearRegression(ByRef Values() As Double, ByRef ResultsCopyTo() As Double)
        ' Least-squares fit of y = Slope * x + Intercept, where each y is Values(i) and its x is
        ' the index i. The results go to ResultsCopyTo indexes 1 to 4 (slope, intercept, forecast,
        ' R-squared), so that array must reach index 4.
        Dim n, i As Integer
        Dim tempX, VarX, tempY, tempXY, tempYY As Double
        Dim CovXY, VarY, Slope, Intercept, Predpoved, R_square As Double

        Me.Cursor = Cursors.WaitCursor
        ' n is the upper bound, so x runs from 1 to n and element 0 is never read; callers fill
        ' the array from index 1.
        n = UBound(Values)
        For i = 1 To n
            tempX = tempX + i
            tempY = tempY + Values(i)
            VarX = VarX + i * i
            tempYY = tempYY + Values(i) * Values(i)
            tempXY = tempXY + Values(i) * i
        Next i

        ' These subtract the mean terms from the raw sums to give the centred cross sum and sums
        ' of squares. For Values(1..3) = 2, 4, 6 the raw sums are tempX 6, tempY 12, x squared 14,
        ' tempXY 28 and tempYY 56. That gives CovXY = 28 - 6 * 12 / 3 = 4, VarX = 14 - 36 / 3 = 2
        ' and VarY = 56 - 144 / 3 = 8.
        CovXY = tempXY - tempX * tempY / n
        VarX = VarX - tempX * tempX / n
        VarY = tempYY - tempY * tempY / n

        ' With the example, Slope = 4 / 2 = 2 and Intercept = (12 - 2 * 6) / 3 = 0. With n = 1,
        ' both CovXY and VarX are 0, and Double division gives NaN rather than raising an error.
        Slope = CovXY / VarX
        Intercept = (tempY - Slope * tempX) / n
        ' The forecast is the line's value one step past the data, at x = n + 1; the example gives
        ' 4 * 2 + 0 = 8. R-squared there is 4 * 4 / (2 * 8) = 1, a perfect fit.
        Predpoved = (n + 1) * Slope + Intercept
        R_square = CovXY * CovXY / (VarX * VarY)

        ResultsCopyTo(1) = Slope
        ResultsCopyTo(2) = Intercept
        ResultsCopyTo(3) = Predpoved
        ResultsCopyTo(4) = R_square
        Me.Cursor = Cursors.Default
    End Sub

    'My Own Natural Logarithm
    Public Function Ln(ByVal n As Double) As Double
        On Error Resume Next
        Dim LnResult As Double
        Dim Suma As Double
        Dim Pocitadlo As Long, Z As Double
        Dim Precision As Long

        Me.Cursor = Cursors.WaitCursor
        Precision = 9999
        ' Uses ln(n) = 2 * (z + z^3/3 + z^5/5 + ...) with z = (n - 1) / (n + 1). For any n above
        ' 0, z lies between -1 and 1, so the terms shrink, though slowly when n is very large or
        ' near 0. Precision 9999 with step 2 sums 5000 odd terms. For n = 3, z = 0.5, and the
        ' first three terms give 2 * (0.5 + 0.041667 + 0.00625) = 1.0958, close to ln 3 = 1.0986.
        Z = (n - 1) / (n + 1)
        Suma = 0
        For Pocitadlo = 1 To Precision Step 2
            Suma = Suma + 1 / Pocitadlo * Z ^ Pocitadlo
        Next Pocitadlo
        LnResult = 2 * Suma
        Me.Cursor = Cursors.Default
        Return LnResult
    End Function

    Private Sub SelectMinMonthlyValuesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectMinMonthlyValuesToolStripMenuItem.Click
        On Error Resume Next
        Dim DatumAnalyzy1, DatumAnalyzy2, DatumMieste As Date
        Dim MinMesiac, i As Integer
        Dim Hodnota, MinHodnota As Decimal

        DatumAnalyzy1 = CDate(PropertyGridEx1.Item(4).Value)
        DatumAnalyzy2 = CDate(PropertyGridEx1.Item(5).Value)
        ' DateDiff with DateInterval.Year counts year boundaries crossed, not whole years. So
        ' 2000-12-31 to 2009-01-01 gives 9 and is accepted, while 2000-01-01 to 2008-12-31 gives 8
        ' and is refused.
        If DateDiff(DateInterval.Year, DatumAnalyzy1, DatumAnalyzy2) < 9 Then
            MsgBox("The minimal (not maximal) lenght of selected period is 10 years! Change one of Analysis Start of Analysis End parameter in property grid. (See left part of this application ;-) )", MsgBoxStyle.Critical)
        Else
            Me.Cursor = Cursors.WaitCursor
            StupenRoboty = 1

            DataGridView2.Columns.Clear()
            DataGridView2.Columns.Add("Min_Month", "Min_Month")
            DataGridView2.Columns.Add("Lin_Reg", "Lin_Reg")
            DataGridView2.Columns.Add("Exp_Reg", "Exp_Reg")

            ' MinMesiac 9999999 marks that no month has been seen yet, and MinHodnota starts at
            ' 100000000 until a first value replaces it.
            MinHodnota = 100000000
            MinMesiac = 9999999

            With DataGridView1
                For i = 0 To .Rows.Count - 2
                    DatumMieste = CDate(.Rows(i).Cells(0).Value)
                    If DatumMieste < DatumAnalyzy1 Or DatumMieste > DatumAnalyzy2 Then
                    Else
                        ' Rows are grouped into consecutive runs of the same month number, and
                        ' each run keeps its minimum. When the month changes, the finished run's
                        ' minimum is added to DataGridView2 and a new run starts from the current
                        ' row. For daily rows Jan 5, 3, 7 then Feb 4, the February row adds 3 and
                        ' starts a run at 4. Only the month number is compared, so the runs depend
                        ' on the rows being in date order.
                        If MinMesiac = DatumMieste.Month Then
                            If MinHodnota > .Rows(i).Cells(1).Value Then
                                MinHodnota = .Rows(i).Cells(1).Value
                            End If
                        ElseIf MinMesiac = 9999999 Then
                            MinMesiac = DatumMieste.Month
                            MinHodnota = .Rows(i).Cells(1).Value
                        ElseIf MinMesiac <> DatumMieste.Month Then
                            If MinHodnota <> 100000000 And MinMesiac <> 9999999 Then
                                DataGridView2.Rows.Add(MinHodnota)
                            End If
                            MinMesiac = DatumMieste.Month
                            MinHodnota = .Rows(i).Cells(1).Value
                        End If
                    End If

                Next i

                ' The last run has no month change after it, so its minimum is added here. If no
                ' row fell inside the period, the starting value 100000000 is what gets added.
                DataGridView2.Rows.Add(MinHodnota)
            End With

            ' The ascending sort turns the grid row index into the rank used by the chart, the
            ' sliders and both regressions. It compares the minimums themselves, with the empty new
            ' row kept last: Mono's column sort takes values less than 1 apart for equal.
            DataGridView2.Sort(Comparer(Of DataGridViewRow).Create(Function(a, b) If(a.IsNewRow Or b.IsNewRow, a.IsNewRow.CompareTo(b.IsNewRow), Decimal.Compare(a.Cells(0).Value, b.Cells(0).Value))))

            Chart1.Series(0).Points.Clear()
            Chart1.Series(1).Points.Clear()
            Chart1.Series(2).Points.Clear()
            Chart1.Series(3).Points.Clear()
            Chart1.Visible = True

            With DataGridView2
                For i = 0 To .Rows.Count - 2
                    Hodnota = .Rows(i).Cells(0).Value
                    ' The x value is the 1-based rank i + 1, the same numbering as Row Start and
                    ' Row End. Zero and negative minimums are left off the chart but keep their
                    ' rank.
                    If Hodnota > 0 Then Chart1.Series(0).Points.AddXY(i + 1, Hodnota)
                Next i

                ComboBox3.Items.Clear()
                ComboBox4.Items.Clear()

                ' Combo boxes 3 and 4 list ranks 1 to the number of minimums; Rows.Count - 2 is
                ' the last data row index because of the trailing new row.
                For i = 0 To .Rows.Count - 2
                    ComboBox4.Items.Add(i + 1)
                    ComboBox3.Items.Add(i + 1)
                Next i

            End With

            ' The slider maximum is the number of minimums minus one: with 120 minimums,
            ' Rows.Count is 121 and both maxima become 119. Row End in the property grid is
            ' checked against the same limit.
            TrackBar1.Maximum = DataGridView2.Rows.Count - 2
            TrackBar2.Maximum = DataGridView2.Rows.Count - 2

            ' Combo 4 shows the first rank and combo 3 the last.
            ComboBox4.Text = ComboBox4.Items(0)
            ComboBox3.Text = ComboBox3.Items(ComboBox3.Items.Count - 1)

            Me.Cursor = Cursors.Default

        End If
    End Sub

    Private Sub LinearRegressionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinearRegressionToolStripMenuItem.Click
        LinearnaFunkcia()
    End Sub

    Private Sub ExponentialRegressionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExponentialRegressionToolStripMenuItem.Click
        ExponencialnaFunkcia()
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        SelectMinMonthlyValuesToolStripMenuItem.PerformClick()
    End Sub

    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click
        LinearRegressionToolStripMenuItem.PerformClick()
    End Sub

    Private Sub ToolStripButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton10.Click
        ExponentialRegressionToolStripMenuItem.PerformClick()
    End Sub

    ''' <summary>
    ''' The label turns blue only while the mouse button is held on the slider, and MouseUp restores
    ''' black.
    ''' </summary>
    Private Sub TrackBar1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackBar1.MouseDown
        Label5.ForeColor = Color.Blue
    End Sub

    Private Sub TrackBar1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackBar1.MouseUp
        Label5.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Accepts a new Row Start only while it stays strictly below TrackBar2, and copies it to item
    ''' 6. When dynamic redrawing is on, LinearnaFunkcia runs first because ExponencialnaFunkcia
    ''' reads the Lin_Reg column it writes.
    ''' </summary>
    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        On Error Resume Next
        If TrackBar1.Value < TrackBar2.Value Then
            PropertyGridEx1.Item(6).Value = TrackBar1.Value
            PropertyGridEx1.Refresh()
            If ToolStripButton12.Checked = True Then
                LinearnaFunkcia()
                If RedrawOnlyLinearRegressionToolStripMenuItem.Checked = False Then ExponencialnaFunkcia()
            End If
        Else
            MsgBox("The Start Row parameter can not be higher than End Row parameter.", MsgBoxStyle.Critical)
            ' A refused move puts the slider one below the last accepted Row Start: with item 6 at
            ' 10 and TrackBar2 at 20, dragging to 20 leaves the slider and item 6 at 9.
            TrackBar1.Value = PropertyGridEx1.Item(6).Value - 1
            PropertyGridEx1.Item(6).Value = TrackBar1.Value
            PropertyGridEx1.Refresh()
            If ToolStripButton12.Checked = True Then
                LinearnaFunkcia()
                If RedrawOnlyLinearRegressionToolStripMenuItem.Checked = False Then ExponencialnaFunkcia()
            End If
        End If
    End Sub

    Private Sub TrackBar2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackBar2.MouseDown
        Label6.ForeColor = Color.Blue
    End Sub

    Private Sub TrackBar2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackBar2.MouseUp
        Label6.ForeColor = Color.Black
    End Sub

    Private Sub TrackBar2_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar2.Scroll
        On Error Resume Next
        ' Applies the same handling to Row End: it goes back to one below the last accepted value
        ' in item 7, but stays above Row Start.
        If TrackBar2.Value > TrackBar1.Value Then
            PropertyGridEx1.Item(7).Value = TrackBar2.Value
            PropertyGridEx1.Refresh()
            If ToolStripButton12.Checked = True Then
                LinearnaFunkcia()
                If RedrawOnlyLinearRegressionToolStripMenuItem.Checked = False Then ExponencialnaFunkcia()
            End If
        Else
            MsgBox("The end row can not be lower than start row.", MsgBoxStyle.Critical)
            ' For example, with item 7 at 30 and TrackBar1 at 29, a drag to 25 gives Math.Max(29,
            ' 30) = 30, so Row End stays at 30.
            TrackBar2.Value = Math.Max(PropertyGridEx1.Item(7).Value - 1, TrackBar1.Value + 1)
            PropertyGridEx1.Item(7).Value = TrackBar2.Value
            PropertyGridEx1.Refresh()
            If ToolStripButton12.Checked = True Then
                LinearnaFunkcia()
                If RedrawOnlyLinearRegressionToolStripMenuItem.Checked = False Then ExponencialnaFunkcia()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Flips Dynamic, the button's check and the menu item's check together, and
    ''' DynamicRedrawingToolStripMenuItem_Click does the same, so either control leaves all three in
    ''' agreement. When the height actually changes, Chart1.Resize fires and sets the height again
    ''' from the form's size, so the lasting height comes from that formula.
    ''' </summary>
    Private Sub ToolStripButton12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton12.Click
        On Error Resume Next
        If Dynamic = True Then
            Dynamic = False
            ToolStripButton12.Checked = False
            DynamicRedrawingToolStripMenuItem.Checked = False
            Chart1.Height = 420
        Else
            Dynamic = True
            ToolStripButton12.Checked = True
            DynamicRedrawingToolStripMenuItem.Checked = True
            Chart1.Height = 367
        End If
    End Sub

    ''' <summary>
    ''' Fits a straight line to the minimums between ranks Row Start and Row End (items 6 and 7,
    ''' 1-based) and writes the line's value for every minimum into Lin_Reg. It draws the fitted
    ''' part as series 1 and clears Exp_Reg and series 2 and 3. Slope, intercept, forecast and
    ''' R-squared go to items 8 to 11, and the mean of Lin_Reg goes to item 15.
    ''' </summary>
    Sub LinearnaFunkcia()
        On Error Resume Next
        Dim i, j, RowStart, RowEnd, Sirka As Integer
        Dim cas() As Double
        Dim hodnota() As Double
        Dim fx, Predpoved, Priemer As Decimal

        StupenRoboty = 2
        Me.Cursor = Cursors.WaitCursor
        ' Ranks become 0-based row indexes: with Row Start 10 and Row End 83, rows 9 to 82 are
        ' fitted, Sirka is 73, and 74 values go into the fit.
        RowStart = PropertyGridEx1.Item(6).Value - 1
        RowEnd = PropertyGridEx1.Item(7).Value - 1
        Sirka = RowEnd - RowStart
        ' cas holds ranks RowStart to RowEnd at indexes 1 to Sirka + 1, the x = 1..n that
        ' LinearRegression fits and the Lin_Reg column below uses.
        ReDim cas(Sirka + 1)
        ' hodnota reaches index 4 to hold LinearRegression's results, however narrow the range.
        ReDim hodnota(4)


        With DataGridView2
            For j = RowStart To RowEnd
                ' i starts at 0, so the first value lands at index 1, matching the 1-based x of
                ' LinearRegression.
                i = i + 1
                cas(i) = .Rows(j).Cells(0).Value
            Next j
            LinearRegression(cas, hodnota)

            ' Exp_Reg is cleared because values from an earlier exponential run no longer match
            ' the new fit.
            For j = 0 To .Rows.Count - 2
                .Rows(j).Cells(2).Value = ""
            Next j

            ' Rows before the range get x values up to 0 on the same line: with RowStart 3, rows
            ' 0, 1 and 2 get x = -2, -1 and 0, and row 3 then starts at x = 1 below.
            i = RowStart * -1
            For j = 0 To RowStart - 1
                i = i + 1
                .Rows(j).Cells(1).Value = hodnota(1) * i + hodnota(2)
            Next j

            i = 0
            ' From RowStart to the last minimum, x counts on from 1, so rows after RowEnd hold the
            ' line extended past the fitted range.
            For j = RowStart To .Rows.Count - 2
                i = i + 1
                .Rows(j).Cells(1).Value = hodnota(1) * i + hodnota(2)
            Next j


            Chart1.Series(1).Points.Clear()
            Chart1.Series(2).Points.Clear()
            Chart1.Series(3).Points.Clear()

            ' Series 1 shows only the fitted range and only positive values, at the 1-based rank j
            ' + 1.
            For j = RowStart To RowEnd
                Predpoved = .Rows(j).Cells(1).Value
                If Predpoved > 0 Then Chart1.Series(1).Points.AddXY(j + 1, Predpoved)
            Next j

            PropertyGridEx1.Item(8).Value = Math.Round(hodnota(1), 4)
            PropertyGridEx1.Item(9).Value = Math.Round(hodnota(2), 4)
            PropertyGridEx1.Item(10).Value = Math.Round(hodnota(3), 4)
            PropertyGridEx1.Item(11).Value = Math.Round(hodnota(4), 4)


            ' Item 15 becomes the mean of Lin_Reg over all minimums; Rows.Count - 1 is the number
            ' of minimums because of the trailing new row. ExponencialnaFunkcia replaces this
            ' value when it runs next.
            For j = 0 To .Rows.Count - 2
                Priemer = Priemer + .Rows(j).Cells(1).Value
            Next j

            fx = Priemer / (.Rows.Count - 1)
            PropertyGridEx1.Item(15).Value = Math.Round(fx, 4)
        End With

        PropertyGridEx1.Refresh()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Fits log10 of the minimums in the same rank range against x = 1..n, so the curve is y = A *
    ''' R^x with A = 10^intercept and R = 10^slope. It draws the curve from RowStart to the last
    ''' minimum as series 2 and fills Exp_Reg with the observed minimums up to RowEnd and the curve
    ''' after it. It then averages Exp_Reg into item 15 and draws Lin_Reg from RowEnd onward as
    ''' series 3.
    ''' </summary>
    Sub ExponencialnaFunkcia()
        On Error Resume Next
        Dim i, j, RowStart, RowEnd, Sirka As Integer
        Dim minX() As Double
        Dim hodnota() As Double
        Dim A, R, HornyInt, DolnyInt As Decimal
        Dim GW_Outflow As Decimal

        StupenRoboty = 3
        Me.Cursor = Cursors.WaitCursor
        RowStart = PropertyGridEx1.Item(6).Value - 1
        RowEnd = PropertyGridEx1.Item(7).Value - 1
        Sirka = RowEnd - RowStart
        ' minX holds ranks RowStart to RowEnd at indexes 1 to Sirka + 1, the x = 1..n that
        ' LinearRegression2 fits.
        ReDim minX(Sirka + 1)
        ' hodnota reaches index 2 to hold LinearRegression2's results, however narrow the range.
        ReDim hodnota(2)

        With DataGridView2

            For j = RowStart To RowEnd
                i = i + 1
                ' The logarithm turns the exponential fit into a linear one; Math.Log10 returns
                ' negative infinity for 0 and NaN below 0.
                minX(i) = Math.Log10(.Rows(j).Cells(0).Value)
            Next j
            LinearRegression2(minX, hodnota)

            ' For minimums 100, 10 and 1 at x = 1, 2 and 3, the logs are 2, 1 and 0. That gives
            ' slope -1 and intercept 3, so A = 1000 and R = 0.1, and the curve at x = 1 is 1000 *
            ' 0.1 = 100.
            A = 10 ^ hodnota(2)
            R = 10 ^ hodnota(1)

            Chart1.Series(2).Points.Clear()

            i = 1
            For j = RowStart To .Rows.Count - 2
                ' i is 1 at row RowStart, its x in the fit, and the curve shrinks or grows by a
                ' factor of R per rank.
                HornyInt = A * R ^ i
                If HornyInt > 0 Then
                    Chart1.Series(2).Points.AddXY(j + 1, HornyInt)
                    If j >= RowEnd Then .Rows(j).Cells(2).Value = HornyInt
                End If
                i = i + 1
            Next j

            ' Exp_Reg up to and including RowEnd is overwritten with the observed minimums,
            ' replacing the curve value written at RowEnd. The column thus holds data up to the
            ' end of the range and the forecast curve after it.
            For j = 0 To RowEnd
                .Rows(j).Cells(2).Value = .Rows(j).Cells(0).Value
            Next j

            ' Sirka is reused as the number of minimums. With observed minimums 1, 2 and 3 up to
            ' RowEnd and curve values 4.5 and 5 after it, item 15 becomes (1 + 2 + 3 + 4.5 + 5) /
            ' 5 = 3.1.
            Sirka = .Rows.Count - 1
            For j = 0 To .Rows.Count - 2
                GW_Outflow = GW_Outflow + .Rows(j).Cells(2).Value
            Next j
            PropertyGridEx1.Item(15).Value = Math.Round(GW_Outflow / Sirka, 4)

            Chart1.Series(3).Points.Clear()
            ' Series 3 reads Lin_Reg from RowEnd on, so it shows the linear extension only if
            ' LinearnaFunkcia has run on the current minimums.
            For j = RowEnd To .Rows.Count - 2
                DolnyInt = .Rows(j).Cells(1).Value
                If DolnyInt > 0 Then Chart1.Series(3).Points.AddXY(j + 1, DolnyInt)
            Next j

        End With

        PropertyGridEx1.Refresh()
        Me.Cursor = Cursors.Default

    End Sub

    'Linear Regression 
    Sub LinearRegression2(ByRef Values() As Double, ByRef ResultsCopyTo() As Double)
        ' Uses the same least-squares sums as LinearRegression, with x as the index 1 to n, but
        ' returns only slope and intercept, at ResultsCopyTo indexes 1 and 2, so the caller's
        ' array needs index 2.
        Dim n, i As Integer
        Dim tempX, VarX, tempY, tempXY, tempYY As Double
        Dim CovXY, VarY, Slope, Intercept As Double

        Me.Cursor = Cursors.WaitCursor
        n = UBound(Values)
        For i = 1 To n
            tempX = tempX + i
            tempY = tempY + Values(i)
            VarX = VarX + i * i
            tempYY = tempYY + Values(i) * Values(i)
            tempXY = tempXY + Values(i) * i
        Next i

        CovXY = tempXY - tempX * tempY / n
        VarX = VarX - tempX * tempX / n
        VarY = tempYY - tempY * tempY / n

        Slope = CovXY / VarX
        Intercept = (tempY - Slope * tempX) / n

        ResultsCopyTo(1) = Slope
        ResultsCopyTo(2) = Intercept
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Switches the y axis to a linear scale and names the choice on the drop-down button;
    ''' LogarithmicToolStripMenuItem_Click sets the logarithmic scale.
    ''' </summary>
    Private Sub LinearToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinearToolStripMenuItem.Click
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor
        Chart1.ChartAreas(0).AxisY.IsLogarithmic = False
        ToolStripDropDownButton1.Text = "Y Axis - Linear"
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub LogarithmicToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogarithmicToolStripMenuItem.Click
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor
        Chart1.ChartAreas(0).AxisY.IsLogarithmic = True
        ToolStripDropDownButton1.Text = "Y Axis - Logarithmic"
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ToolStripButton25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton25.Click
        SaveGraphToolStripMenuItem.PerformClick()
    End Sub

    Private Sub SaveGraphToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveGraphToolStripMenuItem.Click
        On Error Resume Next
        Dim savefiletype As String
        Dim SF_Dialog As New SaveFileDialog()
        SF_Dialog.Filter = "Windows Bitmap Format (*.bmp)|*.bmp|Windows Metafile Format (*.emf)|*.emf|Graphics Interchange Format (*.gif)|*.gif|Joint Photographic Experts Group Fromat (*.jpeg)|*.jpeg|Portable Network Graphics Format (*.png)|*.png|Tagged Image File Format (*.tiff)|*.tiff"
        SF_Dialog.CheckPathExists = True
        SF_Dialog.Title = "Save Graph"
        SF_Dialog.FileName = ""
        SF_Dialog.ShowDialog()
        ' The image format follows the extension of the chosen file name.
        savefiletype = System.IO.Path.GetExtension(SF_Dialog.FileName)

        If SF_Dialog.FileName = "" Then
        Else
            Me.Cursor = Cursors.WaitCursor
            ' Only these six extensions save anything; a name ending in something else, such as
            ' .jpg, matches no case and no file is written.
            Select Case savefiletype
                Case ".bmp"
                    Chart1.SaveImage(SF_Dialog.FileName, ChartImageFormat.Bmp)
                Case ".emf"
                    Chart1.SaveImage(SF_Dialog.FileName, ChartImageFormat.Emf)
                Case ".gif"
                    Chart1.SaveImage(SF_Dialog.FileName, ChartImageFormat.Gif)
                Case ".jpeg"
                    Chart1.SaveImage(SF_Dialog.FileName, ChartImageFormat.Jpeg)
                Case ".png"
                    Chart1.SaveImage(SF_Dialog.FileName, ChartImageFormat.Png)
                Case ".tiff"
                    Chart1.SaveImage(SF_Dialog.FileName, ChartImageFormat.Tiff)
            End Select

            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Same toggle as ToolStripButton12_Click; the two must change the same three states to stay in
    ''' step.
    ''' </summary>
    Private Sub DynamicRedrawingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DynamicRedrawingToolStripMenuItem.Click
        On Error Resume Next
        If Dynamic = True Then
            Dynamic = False
            ToolStripButton12.Checked = False
            DynamicRedrawingToolStripMenuItem.Checked = False
            Chart1.Height = 420
        Else
            Dynamic = True
            ToolStripButton12.Checked = True
            DynamicRedrawingToolStripMenuItem.Checked = True
            Chart1.Height = 367
        End If
    End Sub

    ''' <summary>
    ''' Sizes the chart from the form height minus the menu strip, the tool strip and a margin that
    ''' depends on the dynamic button. With a 700 pixel form and strips of 24 and 25, dynamic mode
    ''' gives 700 - 49 - 90 = 561.
    ''' </summary>
    Private Sub Chart1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chart1.Resize
        If ToolStripButton12.Checked = True Then
            Chart1.Height = Me.Height - (MenuStrip1.Height + ToolStrip1.Height) - 90
        Else
            Chart1.Height = Me.Height - (MenuStrip1.Height + ToolStrip1.Height) - (TrackBar1.Height - 20)
        End If
    End Sub

    ''' <summary>
    ''' Checks edits typed into the property grid, identifying items by label. Only Analysis Start,
    ''' Analysis End, Row Start and Row End are handled; other labels reach only the final order
    ''' check.
    ''' </summary>
    Private Sub PropertyGridEx1_PropertyValueChanged(ByVal s As Object, ByVal e As System.Windows.Forms.PropertyValueChangedEventArgs) Handles PropertyGridEx1.PropertyValueChanged
        On Error Resume Next

        If e.ChangedItem.Label = "Analysis Start" Then
            ' An analysis start before the file's first date (item 2) is set back to that date,
            ' and Analysis End below is likewise held at the file's last date (item 3).
            If e.ChangedItem.Value < PropertyGridEx1.Item(2).Value Then
                MsgBox("Start of selected period for analysis can not be lower than " & PropertyGridEx1.Item(2).Value & " !", MsgBoxStyle.Exclamation)
                PropertyGridEx1.Item(4).Value = PropertyGridEx1.Item(2).Value
            End If
        End If
        If e.ChangedItem.Label = "Analysis End" Then
            If e.ChangedItem.Value > PropertyGridEx1.Item(3).Value Then
                MsgBox("Start of selected period for analysis can not be higher  than " & PropertyGridEx1.Item(3).Value & " !", MsgBoxStyle.Exclamation)
                PropertyGridEx1.Item(5).Value = PropertyGridEx1.Item(3).Value
            End If
        End If

        'Test of Rows Parameters in Property Grid
        If e.ChangedItem.Label = "Row Start" Then
            ' A rejected value goes back to the slider's, the last accepted one; Exit Sub skips the
            ' order check at the end.
            If e.ChangedItem.Value <= 0 Then
                MsgBox("Minimal value of Row Start parameter in property grid is 1.", MsgBoxStyle.Exclamation)
                PropertyGridEx1.Item(6).Value = TrackBar1.Value
                Exit Sub
            Else
                ' An accepted value moves the slider to match, keeping TrackBar1 and item 6 equal.
                TrackBar1.Value = PropertyGridEx1.Item(6).Value
            End If

            ' Redraws only after minimums exist (StupenRoboty above 0) and when dynamic redrawing
            ' is on.
            If StupenRoboty > 0 Then
                If ToolStripButton12.Checked = True Then
                    LinearnaFunkcia()
                    If RedrawOnlyLinearRegressionToolStripMenuItem.Checked = False Then ExponencialnaFunkcia()
                End If
            End If
        End If

        If e.ChangedItem.Label = "Row End" Then
            ' The Row End check runs only when DataGridView2 holds at least three minimums, since
            ' its row count includes the trailing new row. The upper limit Rows.Count - 2 equals
            ' the slider's maximum.
            If DataGridView2.Rows.Count > 3 Then
                If e.ChangedItem.Value > (DataGridView2.Rows.Count - 2) Then
                    MsgBox("Maximal value of Row End parameter in property grid can not be higher than " & (DataGridView2.Rows.Count - 2), MsgBoxStyle.Exclamation)
                    PropertyGridEx1.Item(7).Value = TrackBar2.Value
                    Exit Sub
                Else
                    TrackBar2.Value = PropertyGridEx1.Item(7).Value
                End If

                If StupenRoboty > 0 Then
                    If ToolStripButton12.Checked = True Then
                        LinearnaFunkcia()
                        If RedrawOnlyLinearRegressionToolStripMenuItem.Checked = False Then ExponencialnaFunkcia()
                    End If
                End If
            End If
        End If

        ' This last check only warns and leaves both values as they are.
        If PropertyGridEx1.Item(6).Value > PropertyGridEx1.Item(7).Value Then
            MsgBox("The parameter Row End can not be lower than Row Start.", MsgBoxStyle.Exclamation)
        End If

    End Sub

    ''' <summary>
    ''' Checking the item clears series 2 and 3 and the Exp_Reg column so that only the linear fit
    ''' shows. Unchecking it runs ExponencialnaFunkcia at once, which relies on Lin_Reg from an
    ''' earlier linear run for series 3.
    ''' </summary>
    Private Sub RedrawOnlyLinearRegressionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedrawOnlyLinearRegressionToolStripMenuItem.Click
        Dim i As Integer
        If RedrawOnlyLinearRegressionToolStripMenuItem.Checked = True Then
            RedrawOnlyLinearRegressionToolStripMenuItem.Checked = False
            ExponencialnaFunkcia()
        Else
            RedrawOnlyLinearRegressionToolStripMenuItem.Checked = True
            Chart1.Series(2).Points.Clear()
            Chart1.Series(3).Points.Clear()

            With DataGridView2
                For i = 0 To .Rows.Count - 2
                    .Rows(i).Cells(2).Value = ""
                Next i
            End With

        End If


    End Sub

    ''' <summary>
    ''' Show opens the settings form without blocking this one, unlike Form2, which the About item
    ''' shows modally.
    ''' </summary>
    Private Sub SettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsToolStripMenuItem.Click
        GraphSettings.Show()
    End Sub

    Private Sub Chart1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chart1.Click

    End Sub

    Private Sub PropertyGridEx1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PropertyGridEx1.Click

    End Sub
End Class
