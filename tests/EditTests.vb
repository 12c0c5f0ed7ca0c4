''' <summary>
''' Drives the question editor as a user would and checks both the form and the file. Each test
''' makes a blank file with Ui.NewFile, seeds rows with Ui.AddQuestion, and queues steps through
''' Editing. Done queues closing and やめる, then runs Main.Main, so every step happens inside the
''' program's own modal loop. Steps run strictly in queue order, so a click that raises a message
''' box must be followed by Box before the next On. After Run returns, Ui.Sql reads the file to
''' prove what was saved.
''' </summary>
Public Class EditTests
    ''' <summary>The menu picks file and opens 問題編集, where edit runs; then the editor and the program close.</summary>
    Private Shared Function Editing(ByVal file As String, ByVal edit As Action(Of frmEdit)) As Ui
        ' Only queues steps; nothing runs until Done calls Run, so callers may append Box or On
        ' steps to the returned Ui first.
        Return New Ui().Pick(file).On(Of frmMenu)(Sub(m) m.btnEdit.PerformClick()).On(Of frmEdit)(edit)
    End Function

    Private Shared Sub Done(ByVal user As Ui)
        ' Run throws if a step threw or timed out, and asserts that every queued step ran, so a
        ' form that never appeared fails the test here.
        user.On(Of frmEdit)(Sub(e) e.btnClose.PerformClick()).Quit().Run(AddressOf Main.Main)
    End Sub

    Private Shared Sub Fill(ByVal e As frmEdit, ByVal head As String, ByVal answer As Integer)
        e.txtHead.Text = head
        e.txtStatement.Text = head & "?"
        e.txtSelect1.Text = head & "1"
        e.txtSelect2.Text = head & "2"
        e.txtSelect3.Text = head & "3"
        e.txtSelect4.Text = head & "4"
        ' Controls.Find searches nested containers, so answer 1 to 4 picks RadioButton1 to
        ' RadioButton4; any other number makes the (0) index throw.
        DirectCast(e.Controls.Find("RadioButton" & answer, True)(0), RadioButton).Checked = True
    End Sub

    Private Shared Function Listed(ByVal e As frmEdit) As String()
        ' Each item as its text, the question ID, then its first subitem, the head, e.g. "2 a" for
        ' ID 2 with head a.
        Return e.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text & " " & i.SubItems(1).Text).ToArray()
    End Function

    <Fact>
    Public Sub ListsQuestionsByHeadThenId()
        Dim file As String = Ui.NewFile()
        Ui.AddQuestion(file, 3, "b", 1)
        Ui.AddQuestion(file, 1, "b", 1)
        Ui.AddQuestion(file, 2, "a", 1)
        ' Inserted out of order so the expected list proves the sort: head a first, then the two b
        ' rows by ID, 1 before 3.
        Done(Editing(file, Sub(e) Assert.Equal({"2 a", "1 b", "3 b"}, Listed(e))))
    End Sub

    <Fact>
    Public Sub AddGivesTheFirstIdOneAndTheNextMaxPlusOne()
        Dim file As String = Ui.NewFile()
        Done(Editing(file,
            Sub(e)
                Fill(e, "it's", 2)
                e.btnAdd.PerformClick()
                ' Added behind the open editor's back, so the next add must read the file's
                ' current highest ID, 5, and give 6, where counting its own adds would give 2.
                Ui.AddQuestion(file, 5, "five", 1)
                Fill(e, "next", 4)
                e.btnAdd.PerformClick()
                Assert.Equal({"5 five", "1 it's", "6 next"}, Listed(e))
                Assert.Equal("", e.txtHead.Text)
            End Sub))
        ' Ordered by ID, the rows hold 1, 5 and 6; SQLite integers come back as Long, and MISS and
        ' TRY start at 0.
        Dim rows = Ui.Sql(file, "SELECT ID, HEAD, STATEMENT, SELECT1, SELECT4, ANSWER, MISS, TRY FROM T_QList ORDER BY ID")
        Assert.Equal(New Object() {1L, "it's", "it's?", "it's1", "it's4", 2L, 0L, 0L}, rows(0))
        Assert.Equal(New Object() {6L, "next", "next?", "next1", "next4", 4L, 0L, 0L}, rows(2))
    End Sub

    <Fact>
    Public Sub AddWithAFieldOrTheAnswerMissingSaysSoAndAddsNothing()
        Dim file As String = Ui.NewFile()
        Done(Editing(file,
            Sub(e)
                Fill(e, "x", 1)
                e.txtSelect3.Text = ""
                e.btnAdd.PerformClick()
            End Sub).Box(Sub(text) Assert.Equal("選択肢3 を入力してください。", text)).On(Of frmEdit)(
            Sub(e)
                e.txtSelect3.Text = "x3"
                ' Fill had checked RadioButton1; unchecking it leaves every text filled but no
                ' answer chosen.
                e.RadioButton1.Checked = False
                e.btnAdd.PerformClick()
            End Sub).Box(Sub(text) Assert.Equal("正解の選択肢を選んでください。", text)).On(Of frmEdit)(
            Sub(e) Assert.Empty(e.ListView1.Items)))
        Assert.Empty(Ui.Sql(file, "SELECT ID FROM T_QList"))
    End Sub

    <Fact>
    Public Sub SelectingAQuestionLoadsItsTextsAnswerAndExplanation()
        Dim file As String = Ui.NewFile()
        Ui.AddQuestion(file, 7, "seven", 3, comment:="{\rtf1 because seven}")
        Done(Editing(file,
            Sub(e)
                e.ListView1.Items(0).Selected = True
                Assert.Equal("7", e.lblID.Text)
                Assert.Equal({"seven", "seven?", "seven1", "seven2", "seven3", "seven4"},
                             {e.txtHead.Text, e.txtStatement.Text, e.txtSelect1.Text, e.txtSelect2.Text, e.txtSelect3.Text, e.txtSelect4.Text})
                Assert.True(e.RadioButton3.Checked)
                Assert.True(e.btnUpdate.Enabled And e.btnDelete.Enabled)
                e.btnComment.PerformClick()
            End Sub).On(Of frmComment)(
            Sub(c)
                Assert.Contains("because seven", c.rtbComment.Text)
                c.btnClose.PerformClick()
            End Sub))
    End Sub

    <Fact>
    Public Sub UpdateSavesTextsAnswerAndExplanationAndKeepsTheCounts()
        Dim file As String = Ui.NewFile()
        ' Nonzero MISS and TRY let the test show that updating leaves the counts as they were.
        Ui.AddQuestion(file, 1, "old", 1, miss:=2, tries:=4, comment:="{\rtf1 old reason}")
        Done(Editing(file,
            Sub(e)
                e.ListView1.Items(0).Selected = True
                Fill(e, "new", 3)
                ' The explanation changes between selecting and updating, so the update must save
                ' what frmComment holds.
                e.btnComment.PerformClick()
            End Sub).On(Of frmComment)(
            Sub(c)
                c.rtbComment.Text = "new reason"
                c.btnClose.PerformClick()
            End Sub).On(Of frmEdit)(
            Sub(e)
                e.btnUpdate.PerformClick()
                Assert.Equal({"1 new"}, Listed(e))
            End Sub))
        Dim row = Ui.Sql(file, "SELECT HEAD, STATEMENT, SELECT1, SELECT4, ANSWER, MISS, TRY, COMMENT FROM T_QList")(0)
        ' Take(7) leaves out COMMENT, which is stored as RTF and so is only checked for containing
        ' the new words.
        Assert.Equal(New Object() {"new", "new?", "new1", "new4", 3L, 2L, 4L}, row.Take(7).ToArray())
        Assert.Contains("new reason", CStr(row(7)))
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheSelectedQuestionAndClearEmptiesTheFields()
        Dim file As String = Ui.NewFile()
        Ui.AddQuestion(file, 1, "gone", 1)
        Ui.AddQuestion(file, 2, "kept", 2)
        Done(Editing(file,
            Sub(e)
                e.ListView1.Items(0).Selected = True
                e.btnDelete.PerformClick()
                Assert.Equal({"2 kept"}, Listed(e))
                Assert.Equal("", e.txtHead.Text)
                ' kept, with answer 2, is loaded again so that clear has fields, a radio button
                ' and enabled buttons to reset.
                e.ListView1.Items(0).Selected = True
                e.btnClear.PerformClick()
                Assert.Equal({"", "", "", ""}, {e.lblID.Text, e.txtHead.Text, e.txtStatement.Text, e.txtSelect2.Text})
                Assert.False(e.RadioButton2.Checked Or e.btnUpdate.Enabled Or e.btnDelete.Enabled)
                Assert.Empty(e.ListView1.SelectedItems)
            End Sub))
        ' Single throws unless exactly one row, ID 2, remains.
        Assert.Equal(New Object() {2L}, Ui.Sql(file, "SELECT ID FROM T_QList").Single())
    End Sub

    <Fact>
    Public Sub ExplanationEditorStylesTheSelectedTextAndTheQuestionKeepsIt()
        Dim file As String = Ui.NewFile()
        Dim words() As String = {"plain", "bold", "ital", "under", "red"}
        ' Selects the first occurrence of word; no word of the list contains another, so each call
        ' lands on its own word.
        Dim pick As Func(Of frmComment, String, RichTextBox) =
            Function(c, word)
                c.rtbComment.Select(c.rtbComment.Text.IndexOf(word), word.Length)
                Return c.rtbComment
            End Function
        Done(Editing(file,
            Sub(e)
                Fill(e, "styled", 1)
                e.btnComment.PerformClick()
            End Sub).On(Of frmComment)(
            Sub(c)
                c.rtbComment.Text = String.Join(" ", words)
                pick(c, "plain")
                c.btnBold.PerformClick()
                ' A second bold click turns bold off again, so plain ends up regular.
                c.btnBold.PerformClick()
                pick(c, "bold")
                c.btnBold.PerformClick()
                pick(c, "ital")
                c.btnItalic.PerformClick()
                pick(c, "under")
                c.btnUnderline.PerformClick()
                pick(c, "red")
                c.tsmiRed.PerformClick()
                c.btnClose.PerformClick()
            End Sub).On(Of frmEdit)(
            Sub(e)
                ' Adding, reselecting the only item and reopening the explanation shows that the
                ' styles survive the trip through the file.
                e.btnAdd.PerformClick()
                e.ListView1.Items(0).Selected = True
                e.btnComment.PerformClick()
            End Sub).On(Of frmComment)(
            Sub(c)
                ' red has only its colour changed, so its style stays regular like plain.
                Assert.Equal({FontStyle.Regular, FontStyle.Bold, FontStyle.Italic, FontStyle.Underline, FontStyle.Regular},
                             words.Select(Function(w) pick(c, w).SelectionFont.Style).ToArray())
                Assert.Equal(Color.Red.ToArgb(), pick(c, "red").SelectionColor.ToArgb())
                Assert.Equal(Color.Black.ToArgb(), pick(c, "plain").SelectionColor.ToArgb())
                c.btnClose.PerformClick()
            End Sub))
    End Sub
End Class
