Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports Kille_3._1

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Drives Form1 as a user would: each test runs on a thread of its own, where My.Forms makes a
' new Form1, and answers the dialogs that a job opens from inside their modal loops.
Module Ui
    Sub OnThread(body As Action)
        Dim failure As Exception = Nothing
        Dim worker As New Thread(
            Sub()
                Try
                    body()
                Catch ex As Exception
                    failure = ex
                End Try
            End Sub)
        worker.SetApartmentState(ApartmentState.STA)
        worker.Start()
        worker.Join()
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    Sub Run(body As Action(Of Form1))
        OnThread(Sub()
                     Try
                         Kille_3._1.My.MyProject.Forms.Form1.Show()
                         body(Kille_3._1.My.MyProject.Forms.Form1)
                     Finally
                         Kille_3._1.My.MyProject.Forms.Form1 = Nothing
                     End Try
                 End Sub)
    End Sub

    ' Answers the next dialogs in turn, each with its own step; the texts of the message boxes
    ' answered are added to the list returned.
    Function Answer(ParamArray steps As Action(Of Form)()) As List(Of String)
        Dim messages As New List(Of String), answered As New List(Of Form), timer As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each dialog As Form In Application.OpenForms
                    If dialog.Modal AndAlso dialog.Visible AndAlso Not answered.Contains(dialog) Then
                        answered.Add(dialog)
                        If answered.Count = steps.Length Then timer.Stop()
                        Dim text = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                        If text IsNot Nothing Then messages.Add(CStr(text.GetValue(dialog)))
                        dialog.BeginInvoke(steps(answered.Count - 1), dialog)
                        Exit For
                    End If
                Next
            End Sub
        timer.Start()
        Return messages
    End Function

    Function Press(button As String) As Action(Of Form)
        Return Sub(dialog) Descendants(dialog).OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = button).PerformClick()
    End Function

    ' A file dialog: types the name and presses Open or Save.
    Function Choose(fileName As String) As Action(Of Form)
        Return Sub(dialog)
                   Descendants(dialog).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = fileName
                   Press(If(dialog.Text.StartsWith("Open"), "Open", "Save"))(dialog)
               End Sub
    End Function

    Function Descendants(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(Descendants(c)))
    End Function

    Function Grid(f As Form) As PropertyGridEx.PropertyGridEx
        Return CType(f.Controls.Find("PropertyGridEx1", True)(0), PropertyGridEx.PropertyGridEx)
    End Function

    ' Types text into the property grid's row with that label, as a user's edit does.
    Sub Edit(f As Form1, label As String, text As String)
        Dim root = Grid(f).SelectedGridItem
        Do While root.Parent IsNot Nothing
            root = root.Parent
        Loop
        Dim row = root.GridItems.Cast(Of GridItem).SelectMany(Function(c) c.GridItems.Cast(Of GridItem)).First(Function(i) i.Label = label)
        row.GetType().GetMethod("SetValue", {GetType(Object), GetType(String).MakeByRefType()}).Invoke(row, {text, Nothing})
    End Sub

    ' A user's drag of a slider: the value moves, then Scroll is raised.
    Sub Slide(slider As TrackBar, value As Integer)
        slider.Value = value
        GetType(TrackBar).GetMethod("OnScroll", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(slider, {EventArgs.Empty})
    End Sub

    Function TempFile(extension As String) As String
        Return Path.Combine(Path.GetTempPath(), "kille-" & Guid.NewGuid().ToString("N") & extension)
    End Function

    ' Daily values over whole years from 2000 on, as Open Data reads them: a header line, then
    ' date<TAB>value lines. Month k (0 for January 2000) has the given minimum on its first day.
    Function DataFile(years As Integer, minimum As Func(Of Integer, Double)) As String
        Dim fileName = TempFile(".txt")
        Dim days = Enumerable.Range(0, (New Date(2000 + years, 1, 1) - New Date(2000, 1, 1)).Days).Select(Function(n) New Date(2000, 1, 1).AddDays(n))
        File.WriteAllLines(fileName, {"Date" & vbTab & "Discharge"}.Concat(
            days.Select(Function(d) d.ToString("yyyy-MM-dd") & vbTab & (minimum((d.Year - 2000) * 12 + d.Month - 1) + (d.Day - 1) * 0.5).ToString(Globalization.CultureInfo.InvariantCulture))))
        Return fileName
    End Function

    ' Ten years whose monthly minimums are 2, 4, ..., 240 in a shuffled order.
    Function LinearData() As String
        Return DataFile(10, Function(k) 2 * ((k * 7) Mod 120 + 1))
    End Function

    Sub Open(f As Form1, fileName As String)
        Answer(Choose(fileName))
        f.OpenDataToolStripMenuItem.PerformClick()
    End Sub

    Function Column(f As Form1, index As Integer) As Decimal()
        Return f.DataGridView2.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CDec(r.Cells(index).Value)).ToArray()
    End Function

End Module
