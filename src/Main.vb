''' <summary>
''' Runs the program as a loop around a menu dialog whose result opens the editor, starts a quiz or
''' ends the program. A quiz first counts the rows of T_QList through the connection string in cs.
''' frmOption then narrows the selection, and its settings are copied into the public fields N, T, R
''' and M before frmExecute runs. The labels lblNow and lblHit are reported after frmExecute closes.
''' Every failure, empty table or cancel in the quiz path leads back to the menu rather than ending
''' the program.
''' </summary>
Public Module Main
#Region "Public"
    Public fa As String, cs As String, R As Single
    Public N As UInt16, T As Integer, M As UInt16
#End Region
#Region "Module Main"
    <STAThread()> Public Sub Main()
        fa = ""
        cs = ""
        Dim s As Byte

        Do
            Using f As New frmMenu
                If fa <> "" Then f.Text = System.IO.Path.GetFileName(fa)
                f.ShowDialog()
                ' Abort maps to 1 (editor), Yes to 2 (quiz), and any other result, such as closing
                ' the menu, to 0, which ends the loop.
                s = If(f.DialogResult = Windows.Forms.DialogResult.Abort, 1, If(f.DialogResult = Windows.Forms.DialogResult.Yes, 2, 0))
                f.Dispose()
            End Using
            If s = 1 Then
                Using f As New frmEdit
                    f.Text &= " （。・・） " & System.IO.Path.GetFileName(fa) & "__〆（・・。）"
                    f.ShowDialog()
                    f.Dispose()
                End Using
            End If
            If s = 2 Then
                Try
                    ' The count throws when the file has no T_QList or holds more than 65535 rows,
                    ' since CUShort overflows, and the catch below handles both.
                    Using con As New OleDb.OleDbConnection(cs), _
                    com As New OleDb.OleDbCommand("SELECT COUNT(*) FROM T_QList", con)
                        con.Open()
                        N = CUShort(com.ExecuteScalar)
                        con.Close()
                    End Using
                Catch ex As Exception
                    ' The menu lets any file be chosen; one that is no question file goes back to it.
                    MessageBox.Show(ex.Message, "Error!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    s = 1
                    ' Continue Do jumps to the Until test, where s is nonzero, so the menu is
                    ' shown again.
                    Continue Do
                End Try
                If N = 0 Then
                    MessageBox.Show("出題できる問題がありません。" & vbCrLf & _
                                    "問題編集画面で問題を作成してから出直してください。", "Error!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    s = 1
                    Continue Do
                End If
                Using f As New frmOption
                    ' Both start at the full count; frmOption recounts lblTotal under its filters
                    ' before it closes with OK.
                    f.lblTotal.Text = N.ToString
                    f.txtTry.Text = N.ToString
                    f.ShowDialog()
                    ' Closing the window also yields Cancel, and a requested count of 0 returns to
                    ' the menu as well.
                    If f.DialogResult = Windows.Forms.DialogResult.Cancel Or f.txtTry.Text = "0" Then
                        s = 1
                        Continue Do
                    End If
                    ' lblTotal now holds the filtered count, not the full one; txtRate stays a
                    ' percentage, e.g. 70 for 70%.
                    N = UInt16.Parse(f.lblTotal.Text)
                    T = Int32.Parse(f.txtMiss.Text)
                    R = Single.Parse(f.txtRate.Text)
                    M = UInt16.Parse(f.txtTry.Text)
                End Using
                Using f As New frmExecute
                    f.Text = System.IO.Path.GetFileName(fa) & f.Text
                    f.ShowDialog()
                    ' The labels are read after ShowDialog returns, because the form is disposed
                    ' only at the end of the Using.
                    MessageBox.Show("出題: " & f.lblNow.Text & vbCrLf & _
                                    "正解数: " & f.lblHit.Text, "結果")
                    f.Dispose()
                End Using
            End If
        Loop Until s = 0
    End Sub
#End Region
End Module
