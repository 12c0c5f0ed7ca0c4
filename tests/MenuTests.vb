Imports System.IO

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Ui's timer looks at Application.OpenForms, which the whole process shares, which is why the
''' assembly attribute above runs the tests one at a time.
''' </summary>
Public Class MenuTests
    <Fact>
    Public Sub StartShowsTheMenuWithItsJobsOffUntilAFileIsChosenAndやめるEndsIt()
        Dim shown As Boolean
        Dim user As New Ui()
        user.On(Of frmMenu)(
            Sub(m)
                Assert.Equal("只管解答", m.Text)
                Assert.False(m.btnExecute.Enabled)
                Assert.False(m.btnEdit.Enabled)
                shown = True
            End Sub).Quit().Run(AddressOf Main.Main)
        Assert.True(shown)
    End Sub

    <Fact>
    Public Sub CreateWritesTheBlankFileWhereTheDialogSays()
        ' A fresh temp folder from NewFile, so new.mdb does not exist until the create dialog
        ' names it.
        Dim file As String = Path.Combine(Path.GetDirectoryName(Ui.NewFile()), "new.mdb")
        Dim user As New Ui()
        user.On(Of frmMenu)(Sub(m) m.btnCreate.PerformClick()).File(file).On(Of frmMenu)(
            Sub(m)
                Assert.Equal("new.mdb", m.Text)
                Assert.True(m.btnExecute.Enabled)
                Assert.True(m.btnEdit.Enabled)
            End Sub).Quit().Run(AddressOf Main.Main)
        ' The new file must match the blank QList resource byte for byte.
        Assert.Equal(Global.QuizExecute.My.Resources.QList, IO.File.ReadAllBytes(file))
    End Sub

    <Fact>
    Public Sub PickedFileIsTheOneThatTheEditorUsesAndTheTitleNames()
        Dim file As String = Ui.NewFile()
        Ui.AddQuestion(file, 1, "picked", 1)
        Dim user As New Ui()
        user.Pick(file).On(Of frmMenu)(
            Sub(m)
                ' The title holds only the file name, not its temp folder.
                Assert.Equal("q.mdb", m.Text)
                Assert.True(m.btnExecute.Enabled)
                m.btnEdit.PerformClick()
            End Sub).On(Of frmEdit)(
            Sub(e)
                Assert.Contains("q.mdb", e.Text)
                Assert.Equal("picked", e.ListView1.Items(0).SubItems(1).Text)
                e.btnClose.PerformClick()
            End Sub).On(Of frmMenu)(Sub(m) Assert.Equal("q.mdb", m.Text)).Quit().Run(AddressOf Main.Main)
    End Sub

    <Fact>
    Public Sub AFileThatIsNoQuestionFileSaysSoAndTheMenuStays()
        Dim text As String = Path.Combine(Path.GetDirectoryName(Ui.NewFile()), "notes.txt")
        IO.File.WriteAllText(text, "not a question file")
        Dim other As String = Path.Combine(Path.GetDirectoryName(text), "other.mdb")
        ' SQLite creates other.mdb on opening, giving a database whose T_QList has only ID and
        ' HEAD.
        Ui.Sql(other, "CREATE TABLE T_QList (ID INTEGER, HEAD TEXT)")
        Ui.Sql(other, "INSERT INTO T_QList VALUES (1, 'no counts')")
        ' Only that some message appears is checked, not its wording.
        Dim failed As Action(Of String) = Sub(message) Assert.NotEqual("", message)
        Dim user As New Ui()
        ' The text file fails both 問題を解く and 問題編集 with a message while the menu stays; other.mdb
        ' gets a message yet still opens frmOption, where start gives another.
        user.Pick(text).On(Of frmMenu)(Sub(m) m.btnExecute.PerformClick()).Box(failed).On(Of frmMenu)(
            Sub(m) m.btnEdit.PerformClick()).Box(failed).Pick(other).On(Of frmMenu)(
            Sub(m) m.btnExecute.PerformClick()).Box(failed).On(Of frmOption)(
            Sub(o) o.btnStart.PerformClick()).Box(failed).On(Of frmOption)(
            Sub(o) o.btnEscape.PerformClick()).Quit().Run(AddressOf Main.Main)
    End Sub
End Class
