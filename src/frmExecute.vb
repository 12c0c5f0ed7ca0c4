' Runs a multiple-choice drill over questions picked from T_QList by their miss record. Load reads
' N matching IDs into usID, shuffles them and calls NextQ. NextQ fills the labels, stores the
' correct choice in bAns and loads the explanation into the shared frmComment. btnDecide works in
' two modes, chosen by its own text: while it reads 決定 it grades the choice, and after a wrong
' answer or a give-up WrongAnswer switches it to 次へ, so the next click clears the red highlight
' and advances k. Every graded question adds one to TRY, and each miss also adds one to MISS.
Imports System.Data.OleDb

Public Class frmExecute

    ''' <summary>
    ''' Question IDs in shuffled order; k indexes the one on screen, and bAns is its correct choice,
    ''' 1 to 4.
    ''' </summary>
    Private usID() As Integer
    Private k As UInt16, bAns As Byte
    ''' <summary>
    ''' One comment form serves the whole session; NextQ overwrites its RTF for each question, and
    ''' WrongAnswer reads that text to decide whether the comment button is enabled.
    ''' </summary>
    Private fc As New frmComment
    ''' <summary>
    ''' Holds the six text labels in the same order as reader columns 1 to 6 of the NextQ query.
    ''' </summary>
    Private LabelCollection As New Collection

    '=============================
    'バラバラにする
    '=============================
    Private Sub Shuffle(ByRef numArray() As Integer, Optional ByVal sc As Byte = 1)
        Dim i As Byte, j As UInt16, q As UInt16, tmp As UInt16

        For i = 1 To sc
            For j = 0 To N - 1
                ' Rnd is below 1, so the product converted to UInt16 stays within 0 to N - 1; with
                ' sc = 3, each position takes part in three swaps.
                q = Rnd() * (N - 1)
                tmp = numArray(q)
                numArray(q) = numArray(j)
                numArray(j) = tmp
            Next
        Next
    End Sub

    '=============================
    'ボタンを選択前状態へ
    '=============================
    Private Sub NextQ()
        ' The caller has already advanced k; once it reaches M, the count shown in lblTotal, the
        ' form closes instead of loading another question.
        If (k < M) Then
            rbnSelect1.Checked = False
            rbnSelect2.Checked = False
            rbnSelect3.Checked = False
            rbnSelect4.Checked = False
            btnCommentShow.Enabled = False
            btnDecide.Text = "決定"

            Using con As New OleDbConnection(cs)
                Using com As New OleDbCommand("SELECT ID, HEAD, STATEMENT, " & _
                                              "SELECT1, SELECT2, SELECT3, SELECT4, ANSWER, " & _
                                              "COMMENT FROM T_QList WHERE ID = ?", con)
                    ' OleDb binds parameters by position to the ?, so the name given here is not
                    ' used for matching.
                    com.Parameters.AddWithValue("@ID", usID(k))
                    con.Open()
                    Dim dr As OleDbDataReader = com.ExecuteReader()
                    dr.Read()
                    lblID.Text = usID(k).ToString
                    Dim tmp As Label
                    ' Integer indexes into the Collection are positional, so HEAD, STATEMENT and
                    ' SELECT1 to SELECT4 land in lblHead, lblStatement and lblSelect1 to
                    ' lblSelect4.
                    For i As Integer = 1 To 6
                        tmp = LabelCollection.Item(i)
                        tmp.Text = dr.GetString(i)
                    Next i
                    bAns = CByte(dr.GetInt32(7))

                    fc.rtbComment.Rtf = dr.GetString(8)

                    dr.Close()

                    con.Close()
                End Using
            End Using

            lblNow.Text = (UInt16.Parse(lblNow.Text) + 1).ToString()
            btnLose.Enabled = True
        Else
            Me.Close()
        End If
    End Sub

    Private Sub frmExecute_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        k = 0
        ReDim usID(0 To N - 1)
        lblTotal.Text = M.ToString()

        Using con As New OleDbConnection(cs)
            ' Picks questions missed at least T times whose misses are at least (100 - R) percent
            ' of their tries; with R = 30 and TRY = 10, MISS must be 7 or more.
            Using com As New OleDbCommand("SELECT ID FROM T_QList WHERE MISS >= ?" & _
                                          " AND MISS >= TRY - TRY * ?", con)
                com.Parameters.AddWithValue("@T", T)
                com.Parameters.AddWithValue("@R", R / 100)
                con.Open()
                Dim dr As OleDbDataReader = com.ExecuteReader()
                ' Takes the first N rows in whatever order the database returns them; the shuffle
                ' below supplies the random order.
                For i As UInt16 = 0 To N - 1
                    dr.Read()
                    usID(i) = CUShort(dr.GetInt32(0))
                Next
                dr.Close()

                con.Close()
            End Using
        End Using

        ' Rnd starts from the same seed at each start of the program unless it is seeded.
        Randomize()
        ' Three shuffle passes run before NextQ shows usID(0).
        Shuffle(usID, 3)
        NextQ()
    End Sub

    '=============================
    '答え赤色 DBカウントUP
    '=============================
    Private Sub WrongAnswer()
        ' Highlights the correct choice; any bAns other than 1 to 3 is treated as choice 4.
        Select Case bAns
            Case 1
                lblSelect1.ForeColor = Color.Red
            Case 2
                lblSelect2.ForeColor = Color.Red
            Case 3
                lblSelect3.ForeColor = Color.Red
            Case Else
                lblSelect4.ForeColor = Color.Red
        End Select
        ' Updates usID(k), the question still on screen, so callers must run this before advancing
        ' k.
        Using con As New OleDbConnection(cs)
            Using com As New OleDbCommand("UPDATE T_QList SET TRY = TRY + 1, " & _
                                          "MISS = MISS + 1 WHERE ID = ?", con)
                com.Parameters.AddWithValue("@ID", usID(k))
                con.Open()
                com.ExecuteNonQuery()
                con.Close()
            End Using
        End Using

        If Not fc.rtbComment.Text = "" Then
            btnCommentShow.Enabled = True
        End If

        btnLose.Enabled = False
        ' Switches btnDecide to its advance mode; the comment button stays disabled when the
        ' explanation has no text.
        btnDecide.Text = "次へ"
    End Sub

    Private Sub btnDecide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDecide.Click
        ' The button text is the mode flag: 決定 grades the current choice, and any other text moves
        ' on.
        If btnDecide.Text = "決定" Then
            Dim u As Byte = 0
            If rbnSelect1.Checked Then
                u = 1
            ElseIf rbnSelect2.Checked Then
                u = 2
            ElseIf rbnSelect3.Checked Then
                u = 3
            ElseIf rbnSelect4.Checked Then
                u = 4
            End If
            If u = 0 Then
                MessageBox.Show("答えを選んでください。", "Error!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If

            ' A correct answer adds a try without a miss and advances at once, with no 次へ step.
            If u = bAns Then
                Using con As New OleDbConnection(cs)
                    Using com As New OleDbCommand("UPDATE T_QList SET TRY = TRY + 1 WHERE ID = ?", con)
                        com.Parameters.AddWithValue("@ID", usID(k))
                        con.Open()
                        com.ExecuteNonQuery()
                        con.Close()
                    End Using
                End Using
                lblHit.Text = (UInt16.Parse(lblHit.Text) + 1).ToString()

                k += 1
                NextQ()
            Else
                WrongAnswer()
            End If
        Else
            ' Clears the red highlight set by WrongAnswer before the next question reuses the
            ' labels.
            Select Case bAns
                Case 1
                    lblSelect1.ForeColor = Color.Black
                Case 2
                    lblSelect2.ForeColor = Color.Black
                Case 3
                    lblSelect3.ForeColor = Color.Black
                Case Else
                    lblSelect4.ForeColor = Color.Black
            End Select
            k += 1
            NextQ()

        End If
    End Sub

    Private Sub btnLose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLose.Click
        ' Giving up is recorded in the same way as a wrong answer.
        WrongAnswer()
    End Sub

    Private Sub btnEscape_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEscape.Click
        ' Leaving counts the current question as missed, unless its answer is already shown and
        ' counted.
        If btnDecide.Text = "決定" Then WrongAnswer()
        Me.Close()
    End Sub

    Private Sub btnCommentShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCommentShow.Click
        ' Shown modally, so the drill waits until the comment form is closed.
        fc.ShowDialog()
    End Sub

    Friend Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        LabelCollection.Add(lblHead, 1)
        ' Each After argument places the label right behind the previous one, so positions 1 to 6
        ' follow this order; the integer keys are stored as the strings 1 to 6.
        LabelCollection.Add(lblStatement, 2, , 1)
        LabelCollection.Add(lblSelect1, 3, , 2)
        LabelCollection.Add(lblSelect2, 4, , 3)
        LabelCollection.Add(lblSelect3, 5, , 4)
        LabelCollection.Add(lblSelect4, 6, , 5)
    End Sub
End Class
