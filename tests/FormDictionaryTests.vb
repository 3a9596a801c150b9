''' <summary>
''' Drives the dictionary window through its own controls, as a user would. OpenForm points the
''' form's connection string at a dictionary file beside the test host, then shows the form so its
''' Load handler runs. Search types into the SB box, starts the lookup by clicking GoB or by raising
''' an Enter KeyDown, and reads back transText. Raise calls Control's protected On... methods by
''' reflection, so the form's own handlers fire as they do under Windows Forms. The last test sets
''' strSQL and calls selectQuery directly to check the query path under the search.
''' </summary>
Public Class FormDictionaryTests

    ' The window as the program opens it: showing it runs FormDictionary_Load. Under the test host,
    ' Application.StartupPath is the host's folder, so the dictionary file is found beside the program.
    Private Shared Function OpenForm(Optional ByVal dictionaryFile As String = "Lao.mdb") As FormDictionary
        Dim form As New FormDictionary()
        ' The first Replace moves the path from StartupPath to the host's base folder. The second
        ' swaps the file name, so OpenForm("Missing.mdb") points at a file that does not exist.
        ' Either Replace changes nothing if con lacks that text.
        form.con = form.con.Replace(Application.StartupPath, AppDomain.CurrentDomain.BaseDirectory).Replace("Lao.mdb", dictionaryFile)
        form.Show()
        Return form
    End Function

    Private Shared Function Find(ByVal form As Form, ByVal name As String) As Control
        ' The search covers nested controls and takes the first match; a name no control has
        ' throws IndexOutOfRangeException.
        Return form.Controls.Find(name, True)(0)
    End Function

    ' Raises a control's event as Windows Forms does, through its protected On... method.
    Private Shared Sub Raise(ByVal control As Control, ByVal eventName As String, ByVal e As EventArgs)
        ' The method is looked up on Control, but invoking it on the instance dispatches
        ' virtually, so a derived control's override still runs.
        GetType(Control).GetMethod("On" & eventName, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, {e})
    End Sub

    ' Types the word into the box and searches by the GoB button, or by Enter; returns the result's lines.
    Private Shared Function Search(ByVal form As Form, ByVal word As String, Optional ByVal byEnter As Boolean = False) As String()
        Dim box = Find(form, "SB")
        box.Text = word
        If byEnter Then
            Raise(box, "KeyDown", New KeyEventArgs(Keys.Enter))
        Else
            CType(Find(form, "GoB"), Button).PerformClick()
        End If
        ' Blank lines are dropped, so the expected arrays in the tests list only the lines with
        ' text.
        Return CType(Find(form, "transText"), RichTextBox).Lines.Where(Function(line) line <> "").ToArray()
    End Function

    <Fact>
    Public Sub StartsOnTheDictionaryWindow()
        ' The program's entry point must be declared on FormDictionary itself.
        Assert.Equal(GetType(FormDictionary), GetType(FormDictionary).Assembly.EntryPoint.DeclaringType)
        Using form = OpenForm()
            Assert.Equal("Lao-English-Lao Dictionary 2.0", form.Text)
            Assert.NotNull(form.Icon)
            Dim picture = CType(Find(form, "PictureBox1"), PictureBox)
            Assert.NotNull(picture.Image)
            For Each name In {"LabelSearch", "LabelDef", "LabelMsg"}
                ' The labels sit on the picture, so each one's Parent is the PictureBox rather
                ' than the form.
                Assert.Same(picture, Find(form, name).Parent)
            Next
            Assert.Equal("", Find(form, "LabelMsg").Text)
        End Using
    End Sub

    <Fact>
    Public Sub LaoWordIsLookedUpInLaoEngByEnter()
        Using form = OpenForm()
            Assert.Equal({"1. eye", "Type: noun", "Pronunciation: ta", "2. grandfather (mother's father)", "Type: noun"},
                         Search(form, "ຕາ", True))
            Assert.Equal({"1. big", "Pronunciation: nyai"}, Search(form, "ໃຫຍ່"))
        End Using
    End Sub

    <Fact>
    Public Sub EnglishWordIsLookedUpInEngLaoWithoutRegardToCase()
        Using form = OpenForm()
            Assert.Equal({"1. ເຮືອນ", "ປະເພດ: ຄໍານາມ", "2. ບ້ານ", "ປະເພດ: ຄໍານາມ"}, Search(form, "House"))
            Assert.Equal({"1. ໃຫຍ່", "ການອອກສຽງ: ບິກ"}, Search(form, "big"))
        End Using
    End Sub

    <Fact>
    Public Sub MissingWordIsReported()
        Using form = OpenForm()
            Assert.Equal({"Could not find - ບໍ່ເຫັນຄໍາສັບທີ່ຄົ້ນຫາ"}, Search(form, "zebra"))
        End Using
        ' A dictionary file that cannot be read is reported, not shown as an empty result.
        Using form = OpenForm("Missing.mdb")
            Assert.Equal({"Can not Load Dictionary"}, Search(form, "cat"))
        End Using
    End Sub

    <Fact>
    Public Sub InputIsCleanedBeforeTheSearch()
        Using form = OpenForm()
            ' A leading space, a zero-width space (U+200B) and a trailing space are all stripped,
            ' and the box is left holding the cleaned word "cat".
            Assert.Equal({"1. ແມວ", "ປະເພດ: ຄໍານາມ", "ການອອກສຽງ: ແຄັດ"}, Search(form, " " & ChrW(&H200B) & "cat "))
            Assert.Equal("cat", Find(form, "SB").Text)
            ' Input that is only spacing cleans to nothing and yields no lines, the same as empty
            ' input.
            Assert.Empty(Search(form, " " & ChrW(&H200B) & " "))
            Assert.Empty(Search(form, ""))
        End Using
    End Sub

    <Fact>
    Public Sub ButtonFollowsTheScriptTyped()
        Using form = OpenForm()
            Dim box = Find(form, "SB")
            Dim button = Find(form, "GoB")
            box.Text = "ແມວ"
            Assert.Equal("ແປເປັນອັງກິດ", button.Text)
            ' The size is compared as text, so 12.0 points becomes "12".
            Assert.Equal({"Phetsarath OT", "12"}, {button.Font.OriginalFontName, button.Font.SizeInPoints.ToString()})
            box.Text = "cat"
            Assert.Equal("Translate to Lao", button.Text)
            Assert.Equal({"Microsoft Sans Serif", "10"}, {button.Font.OriginalFontName, button.Font.SizeInPoints.ToString()})
            box.Text = ""
            Assert.Equal("Search", button.Text)
        End Using
    End Sub

    <Fact>
    Public Sub HoverShowsTheButtonsHint()
        Using form = OpenForm()
            Dim message = Find(form, "LabelMsg")
            For Each hint In {({"btnHelp", "ຄໍາແນະນໍາການນໍາໃຊ້"}), ({"btnAboutApp", "ກ່ຽວກັບໂປຣແກຣມ"}), ({"BtnAboutDev", "ກ່ຽວັບຜູ້ພັດທະນາ"})}
                Raise(Find(form, hint(0)), "MouseHover", EventArgs.Empty)
                Assert.Equal(hint(1), message.Text)
                Raise(Find(form, hint(0)), "MouseLeave", EventArgs.Empty)
                Assert.Equal("", message.Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub EscapeClosesTheWindow()
        ' There is no Using block here, since Escape is expected to dispose the form itself.
        Dim form = OpenForm()
        Dim box = Find(form, "SB")
        box.Text = "cat"
        Raise(box, "KeyDown", New KeyEventArgs(Keys.Escape))
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub CallerQueryFillsTheDataSet()
        Using form = OpenForm()
            ' strSQL must be set before selectQuery runs, because the query reads it. The table
            ' name passed in names the filled table.
            form.strSQL = "select * from EngLao where EngWord='house'"
            Dim rows = form.selectQuery("EngLao").Tables(0).Rows
            Assert.Equal({"ເຮືອນ", "ບ້ານ"}, rows.Cast(Of Data.DataRow)().Select(Function(row) row("Lao")))
        End Using
    End Sub

End Class
