Imports System.IO
Imports Kille_3._1

' The rules, branches and error paths that the user's tasks rest on.
Public Class RuleTests
    <Fact>
    Sub Questions_AnsweredNo_ChangeNothing()
        Dim data = Ui.LinearData()
        Ui.Run(Sub(f)
                   Ui.Open(f, data)
                   Dim title = f.Text
                   ' Both No answers are queued before the first click; each question takes the
                   ' next in turn.
                   Dim asked = Ui.Answer(Ui.Press("No"), Ui.Press("No"))
                   f.CloseDataToolStripMenuItem.PerformClick()
                   f.ToolStripButton2.PerformClick()
                   Assert.Equal({"Can you really clear all data from aplication?", "Can you really close aplication?"}, asked)
                   Assert.Equal(title, f.Text)
                   Assert.Equal(3653, f.DataGridView1.Rows.Count - 1)
                   Assert.Equal(Path.GetFileName(data), Ui.Grid(f).Item(0).Value)
                   ' Answering No to closing leaves the window shown.
                   Assert.True(f.Visible)
               End Sub)
    End Sub

    <Fact>
    Sub SelectMinimums_RefusesAPeriodUnderTenYears()
        ' Nine whole years, 2000 through 2008, one short of the ten the program requires.
        Dim data = Ui.DataFile(9, Function(k) 1 + k)
        Ui.Run(Sub(f)
                   Ui.Open(f, data)
                   Dim asked = Ui.Answer(Ui.Press("OK"))
                   f.SelectMinMonthlyValuesToolStripMenuItem.PerformClick()
                   Assert.StartsWith("The minimal (not maximal) lenght of selected period is 10 years!", Assert.Single(asked))
                   ' After the refusal no minimum column or chart point may exist.
                   Assert.Equal(0, f.DataGridView2.Columns.Count)
                   Assert.Equal(0, f.Chart1.Series(0).Points.Count)
               End Sub)
    End Sub

    <Fact>
    Sub EditTheGrid_RefusesRowsOutsideTheRanksAndWarnsOfTheirOrder()
        Dim data = Ui.LinearData()
        Ui.Run(Sub(f)
                   Ui.Open(f, data)
                   f.SelectMinMonthlyValuesToolStripMenuItem.PerformClick()
                   Dim asked = Ui.Answer(Ui.Press("OK"), Ui.Press("OK"), Ui.Press("OK"))
                   Ui.Edit(f, "Row Start", "0")
                   Ui.Edit(f, "Row End", "120")
                   ' 0 is below the lowest rank 1 and 120 above the highest, 119, so both edits
                   ' are refused and the defaults 10 and 83 stay.
                   Assert.Equal({10, 83}, {f.TrackBar1.Value, f.TrackBar2.Value})
                   Ui.Edit(f, "Row End", "50")
                   Ui.Edit(f, "Row Start", "60")
                   ' Row Start above Row End is accepted with a warning only, leaving the sliders
                   ' crossed at 60 and 50.
                   Assert.Equal({60, 50}, {f.TrackBar1.Value, f.TrackBar2.Value})
                   Assert.Equal({"Minimal value of Row Start parameter in property grid is 1.",
                                 "Maximal value of Row End parameter in property grid can not be higher than 119",
                                 "The parameter Row End can not be lower than Row Start."}, asked)
               End Sub)
    End Sub

    <Fact>
    Sub SaveGraph_WritesNothingForAnotherExtensionOrCase()
        ' Only lower-case .png and .bmp are expected to be written, so .jpg and .PNG must leave no
        ' file.
        Dim jpg = Ui.TempFile(".jpg"), upper = Ui.TempFile(".PNG")
        Ui.Run(Sub(f)
                   For Each picture In {jpg, upper}
                       Ui.Answer(Ui.Choose(picture))
                       f.SaveGraphToolStripMenuItem.PerformClick()
                   Next
               End Sub)
        Assert.False(File.Exists(jpg) Or File.Exists(upper))
    End Sub

    <Fact>
    Sub UsersManual_MissingFileIsReported()
        Dim manual = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Kille 3.1 - User's Manual.pdf")
        ' The manual beside the test program is renamed away so the menu command finds no file.
        File.Move(manual, manual & ".away")
        Try
            Ui.Run(Sub(f)
                       Dim asked = Ui.Answer(Ui.Press("OK"))
                       f.UsersManualToolStripMenuItem.PerformClick()
                       Assert.Equal({"The user's manual file (" & Kille_3._1.My.MyProject.Application.Info.DirectoryPath & "/Kille 3.1 - User's Manual.pdf) is not exist."}, asked)
                   End Sub)
        Finally
            ' Runs even when the assertions fail, so later tests find the manual again.
            File.Move(manual & ".away", manual)
        End Try
    End Sub
End Class
