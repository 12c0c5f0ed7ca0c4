''' <summary>
''' Drives solving questions from the menu and checks what a session writes back. Conditions picks a
''' seeded file and opens frmOption; later steps work frmExecute, frmComment and the result box.
''' After Run, Counts reads each question's TRY and MISS from the file. Choice finds an answer label
''' by name for colour checks.
''' </summary>
Public Class QuizTests
    ''' <summary>The menu picks file and opens 問題を解く, where the conditions are set.</summary>
    Private Shared Function Conditions(ByVal file As String, ByVal condition As Action(Of frmOption)) As Ui
        Return New Ui().Pick(file).On(Of frmMenu)(Sub(m) m.btnExecute.PerformClick()).On(Of frmOption)(condition)
    End Function

    Private Shared Function Counts(ByVal file As String) As String
        ' Rows in ID order as ID/TRY/MISS joined by spaces, e.g. "2/10/8" for ID 2 tried 10 times
        ' and missed 8.
        Return String.Join(" ", Ui.Sql(file, "SELECT ID, TRY, MISS FROM T_QList ORDER BY ID").Select(Function(r) String.Join("/", r)))
    End Function

    Private Shared Function Choice(ByVal x As frmExecute, ByVal n As Integer) As Label
        ' Found by name through nested containers; the (0) index throws if lblSelect n does not
        ' exist.
        Return DirectCast(x.Controls.Find("lblSelect" & n, True)(0), Label)
    End Function

    <Fact>
    Public Sub NoQuestionsSaysSoAndGoesBackToTheMenu()
        Dim user As New Ui()
        ' NewFile holds no questions, so the message shows and the menu stays for Quit.
        user.Pick(Ui.NewFile()).On(Of frmMenu)(Sub(m) m.btnExecute.PerformClick()).Box(
            Sub(text) Assert.StartsWith("出題できる問題がありません。", text)).Quit().Run(AddressOf Main.Main)
    End Sub

    <Fact>
    Public Sub CountOfMatchingQuestionsFollowsTheConditionsAndにげるGoesBack()
        Dim file As String = Ui.NewFile()
        Ui.AddQuestion(file, 1, "never", 1)
        Ui.AddQuestion(file, 2, "rate20", 1, miss:=8, tries:=10)
        Ui.AddQuestion(file, 3, "rate50", 1, miss:=5, tries:=10)
        Ui.AddQuestion(file, 4, "rate0", 1, miss:=4, tries:=4)
        Conditions(file,
            Sub(o)
                Assert.Equal({"4", "4"}, {o.lblTotal.Text, o.txtTry.Text})
                o.txtMiss.Text = "1"
                ' Miss 1 drops never, the only one with MISS 0, leaving three.
                Assert.Equal({"3", "3"}, {o.lblTotal.Text, o.txtTry.Text})
                o.txtRate.Text = "20"
                ' With the correct rate as (TRY - MISS) / TRY, rate20 is 20%, rate0 0% and rate50
                ' 50%, so a count of 2 fits a limit of 20 that drops rate50.
                Assert.Equal({"2", "2"}, {o.lblTotal.Text, o.txtTry.Text})
                o.btnEscape.PerformClick()
            End Sub).Quit().Run(AddressOf Main.Main)
        Assert.Equal("1/0/0 2/10/8 3/10/5 4/4/4", Counts(file))
    End Sub

    <Fact>
    Public Sub ConditionsOutOfBoundsSaySo()
        Dim file As String = Ui.NewFile()
        Ui.AddQuestion(file, 1, "one", 1)
        Ui.AddQuestion(file, 2, "two", 1)
        ' No button is pressed: setting the text alone brings up the message, and frmOption stays
        ' for the next step; 3 exceeds the two questions.
        Conditions(file, Sub(o) o.txtTry.Text = "3").Box(
            Sub(text) Assert.Equal("出題数は 問題数以下の数を 整数で入力してください。", text)).On(Of frmOption)(
            Sub(o) o.txtTry.Text = "1.5").Box(
            Sub(text) Assert.Equal("出題数は 問題数以下の数を 整数で入力してください。", text)).On(Of frmOption)(
            Sub(o)
                o.txtTry.Text = "2"
                o.txtRate.Text = "100.5"
            End Sub).Box(Sub(text) Assert.Equal("正解率は 0 以上 100 以下の数値で入力してください。", text)).On(Of frmOption)(
            Sub(o)
                o.txtRate.Text = "50"
                o.txtMiss.Text = "1.5"
            End Sub).Box(Sub(text) Assert.Equal("誤答数は整数で入力してください。", text)).On(Of frmOption)(
            Sub(o) o.btnEscape.PerformClick()).Quit().Run(AddressOf Main.Main)
    End Sub

    <Fact>
    Public Sub AnswersCountTriesMissesAndHitsToTheResult()
        Dim file As String = Ui.NewFile()
        ' Answers 2 and 3 are ID + 1, so answer = first + 1 holds whichever question comes first.
        Ui.AddQuestion(file, 1, "one", 2, comment:="{\rtf1 reason one}")
        Ui.AddQuestion(file, 2, "two", 3, comment:="{\rtf1 reason two}")
        Dim first, answer As Integer
        Conditions(file, Sub(o) o.btnStart.PerformClick()).On(Of frmExecute)(
            Sub(x)
                Assert.Equal({"1", "2"}, {x.lblNow.Text, x.lblTotal.Text})
                x.btnDecide.PerformClick()
            End Sub).Box(Sub(text) Assert.Equal("答えを選んでください。", text)).On(Of frmExecute)(
            Sub(x)
                first = Integer.Parse(x.lblID.Text)
                answer = first + 1
                Assert.Equal(x.lblHead.Text & "?", x.lblStatement.Text)
                x.rbnSelect1.Checked = True
                x.btnDecide.PerformClick()
                Assert.Equal(Color.Red, Choice(x, answer).ForeColor)
                Assert.Equal({"次へ", "0"}, {x.btnDecide.Text, x.lblHit.Text})
                x.btnCommentShow.PerformClick()
            End Sub).On(Of frmComment)(
            Sub(c)
                Assert.Contains("reason " & If(first = 1, "one", "two"), c.rtbComment.Text)
                c.btnClose.PerformClick()
            End Sub).On(Of frmExecute)(
            Sub(x)
                ' 次へ moves on and turns the revealed label back to black.
                x.btnDecide.PerformClick()
                Assert.Equal(Color.Black, Choice(x, answer).ForeColor)
                Assert.Equal("2", x.lblNow.Text)
                ' 5 - answer is the other question's answer: first ID 1 gives answer 2, and the
                ' second, ID 2, answers 3 = 5 - 2; the reverse order gives 2 = 5 - 3.
                DirectCast(x.Controls.Find("rbnSelect" & (5 - answer), True)(0), RadioButton).Checked = True
                x.btnDecide.PerformClick()
            End Sub).Box(Sub(text) Assert.Equal("出題: 2" & vbCrLf & "正解数: 1", text)).Quit().Run(AddressOf Main.Main)
        ' Each question was tried once, and only the first was missed.
        Assert.Equal(If(first = 1, "1/1/1 2/1/0", "1/1/0 2/1/1"), Counts(file))
    End Sub

    <Fact>
    Public Sub 降参AndにげるCountMissesOnTheQuestionsThatMatch()
        Dim file As String = Ui.NewFile()
        Ui.AddQuestion(file, 1, "never", 1)
        Ui.AddQuestion(file, 2, "missed", 1, miss:=1, tries:=2)
        Ui.AddQuestion(file, 3, "always", 4, miss:=1, tries:=1)
        Conditions(file,
            Sub(o)
                ' Miss 1 leaves IDs 2 and 3, since never has no misses.
                o.txtMiss.Text = "1"
                o.btnStart.PerformClick()
            End Sub).On(Of frmExecute)(
            Sub(x)
                ' 降参 shows the answer in red: choice 1 for ID 2, choice 4 for ID 3.
                x.btnLose.PerformClick()
                Assert.Equal(Color.Red, Choice(x, If(x.lblID.Text = "2", 1, 4)).ForeColor)
                Assert.False(x.btnLose.Enabled)
                ' 次へ moves to the second question and にげる ends the session; the expected counts
                ' show that both questions got one more try and one more miss.
                x.btnDecide.PerformClick()
                x.btnEscape.PerformClick()
            End Sub).Box(Sub(text) Assert.Equal("出題: 2" & vbCrLf & "正解数: 0", text)).Quit().Run(AddressOf Main.Main)
        Assert.Equal("1/0/0 2/3/2 3/2/2", Counts(file))
    End Sub
End Class
