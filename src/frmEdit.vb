' Edits the question table T_QList over OleDb. The list view shows each row's ID and HEAD.
' Selecting a row loads its columns into six text boxes, four radio buttons and the comment
' window. Add, update and delete write back and then reload the list. Load registers the controls
' in two Collections whose 1-based positions match the reader's column order and the stored ANSWER
' value, so later code can loop or index into them. Check must pass before any write: it returns
' the chosen answer number, or 0.
Imports System.Data.OleDb

Public Class frmEdit
    ''' <summary>
    ''' Filled in Load. Positions 1 to 6 hold the HEAD, STATEMENT and SELECT1 to SELECT4 boxes, the
    ''' same order as reader columns 1 to 6 in the selection query.
    ''' </summary>
    Private TextCollection As New Collection    'テキストボックスオブジェクトのコレクション
    ''' <summary>
    ''' Position i (1 to 4) holds the button for answer i, so an ANSWER value maps straight to an
    ''' index here and back again in Check.
    ''' </summary>
    Private RadioButtonCollection As New Collection 'ラジオボタンオブジェクトのコレクション
    ''' <summary>
    ''' One frmComment instance is reused for the whole session; its rich text is what gets stored
    ''' in the COMMENT column.
    ''' </summary>
    Private fc As New frmComment

    'Formを閉じる時に呼ばれる
    Private Sub frmEdit_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' fc lives as long as this form, so it is released together with it.
        fc.Dispose()
    End Sub

    'コレクションにオブジェクトを登録
    '起動時に呼ばれるサブ
    Private Sub frmEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TextCollection.Add(Me.txtHead, "1")
        ' The After argument appends each box behind the previous one, which fixes positions 1 to
        ' 6 for the indexed loop in the selection handler.
        Me.TextCollection.Add(Me.txtStatement, "2", , 1)
        Me.TextCollection.Add(Me.txtSelect1, "3", , 2)
        Me.TextCollection.Add(Me.txtSelect2, "4", , 3)
        Me.TextCollection.Add(Me.txtSelect3, "5", , 4)
        Me.TextCollection.Add(Me.txtSelect4, "6", , 5)

        Me.RadioButtonCollection.Add(Me.RadioButton1, "1")
        Me.RadioButtonCollection.Add(Me.RadioButton2, "2", , 1)
        Me.RadioButtonCollection.Add(Me.RadioButton3, "3", , 2)
        Me.RadioButtonCollection.Add(Me.RadioButton4, "4", , 3)

        Try
            Me.DisplayList()
        Catch ex As Exception
            ' A chosen file that is no question file closes the editor and goes back to the menu.
            MessageBox.Show(ex.Message, "Error!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
        End Try
    End Sub

    '見出しとIDを一覧表示するサブ
    '起動時と登録削除変更後に呼ばれる
    Private Sub DisplayList()
        Me.ListView1.Items.Clear()  '一覧をクリア
        Using objConnection As New OleDbConnection(cs)
            ' Sorting by HEAD groups questions that share a heading, with ID breaking ties. The
            ' item text is the ID, which update, delete and selection later put into their WHERE
            ' clauses.
            Using objCommand As New OleDbCommand("SELECT ID, HEAD FROM T_QList ORDER BY HEAD, ID", objConnection)
                objConnection.Open()
                Dim objReader As OleDbDataReader = objCommand.ExecuteReader 'データリーダー
                '登録一覧が見やすい順に表示
                While objReader.Read    'リーダーを読み込む
                    Dim LI As New ListViewItem  'リストビュー用のアイテムクラス
                    LI.Text = objReader.GetInt32(0).ToString    '乗せるIDをアイテムに登録
                    LI.SubItems.Add(objReader.GetString(1)) '見出しをアイテムに登録
                    Me.ListView1.Items.Add(LI)  'リストビューに登録
                End While
                objReader.Close()
                objConnection.Close()
            End Using
        End Using
    End Sub

    '回答の整合性を確認しラジオボタンの登録値を返すメソッド
    Private Function Check() As Byte
        'テキストボックスに入力漏れの時エラーメッセージを表示
        For Each txt As TextBox In Me.TextCollection
            ' ErrorMessage shows the box's Tag as the field name and focuses the box; the first
            ' empty box ends the check with 0.
            If Me.ErrorMessage(txt) Then Return 0
        Next

        '正解を選んでいればその数値を返す
        For i As Integer = 1 To 4
            Dim rb As RadioButton = DirectCast(Me.RadioButtonCollection(i), RadioButton)
            If rb.Checked Then
                Return CByte(i)
            End If
        Next
        MessageBox.Show("正解の選択肢を選んでください。", "Error!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Return 0
    End Function

    '入力エラーの場合の振る舞いを定義するメソッド
    Private Function ErrorMessage(ByRef txtObject As TextBox) As Boolean

        ' Only a completely empty string counts as missing; a box holding only spaces passes.
        If txtObject.Text = "" Then
            MessageBox.Show(txtObject.Tag & " を入力してください。", "Error!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtObject.Focus()
            Return True '動作としてエラーメッセージつづいてフォーカス
        End If
        Return False '何事もないように処理続行
    End Function

    '新規登録関係をループつかって初期化するプロシージャ
    Private Sub Initialize()
        Me.lblID.Text = ""
        For Each txt As TextBox In Me.TextCollection
            txt.Text = ""
        Next

        For Each rb In Me.RadioButtonCollection
            rb.Checked = False
        Next
        ' Clearing the comment as well means a new question does not inherit the previous one's
        ' explanation.
        fc.rtbComment.Rtf = ""
        Me.btnUpdate.Enabled = False
        Me.btnDelete.Enabled = False
    End Sub

    '新規追加
    'リスト再表示
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        'ラジオボタンのチェックを代入
        Dim sw As Byte = Me.Check
        ' Check has already shown its own message when it returns 0, so nothing more is needed
        ' here.
        If Not (sw > 0) Then Return

        Using objConnection As New OleDbConnection(cs)

            Using objCommand As New OleDbCommand
                objCommand.Connection = objConnection
                objConnection.Open()
                Using objCountCommand As New OleDbCommand("SELECT COUNT(*) FROM T_Qlist", objConnection)

                    ' The ID is chosen in SQL. An empty table gets ID 1; otherwise MAX(ID) + 1 is
                    ' used, so IDs 1, 2 and 5 give 6. The aggregate over FROM T_Qlist yields one
                    ' row, so one record is inserted.
                    If CUShort(objCountCommand.ExecuteScalar()) = 0 Then
                        'ゼロの場合はIDに1を入れる
                        objCommand.CommandText = "INSERT INTO T_Qlist(ID, HEAD, STATEMENT, SELECT1, SELECT2, " & _
                            "SELECT3, SELECT4, ANSWER, MISS, TRY, COMMENT) VALUES(1, '" & _
                            Replace(Me.txtHead.Text, "'", "''") & "', '" & _
                            Replace(Me.txtStatement.Text, "'", "''") & "', '" & _
                            Replace(Me.txtSelect1.Text, "'", "''") & "', '" & _
                            Replace(Me.txtSelect2.Text, "'", "''") & "', '" & _
                            Replace(Me.txtSelect3.Text, "'", "''") & "', '" & _
                            Replace(Me.txtSelect4.Text, "'", "''") & "', " & _
                            sw.ToString & ", 0, 0, '" & _
                            Replace(fc.rtbComment.Rtf, "'", "''") & "')"
                    Else
                        objCommand.CommandText = "INSERT INTO T_Qlist(ID, HEAD, STATEMENT, SELECT1, SELECT2, " & _
                            "SELECT3, SELECT4, ANSWER, MISS, TRY, COMMENT) SELECT MAX(ID) + 1, '" & _
                            Replace(Me.txtHead.Text, "'", "''") & "', '" & _
                            Replace(Me.txtStatement.Text, "'", "''") & "', '" & _
                            Replace(Me.txtSelect1.Text, "'", "''") & "', '" & _
                            Replace(Me.txtSelect2.Text, "'", "''") & "', '" & _
                            Replace(Me.txtSelect3.Text, "'", "''") & "', '" & _
                            Replace(Me.txtSelect4.Text, "'", "''") & "', " & _
                            sw.ToString & ", 0, 0, '" & _
                            Replace(fc.rtbComment.Rtf, "'", "''") & "' FROM T_Qlist"

                    End If


                End Using
                ' The count command has been disposed, but the connection is still open for the
                ' insert built above.
                objCommand.ExecuteNonQuery()
                objConnection.Close()

            End Using
        End Using

        ' Inputs are cleared before reloading so the form is ready for the next new question.
        Me.Initialize()
        Me.DisplayList()
    End Sub

    '変更ボタン
    'データーベースでアップデート
    'リスト再表示
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Dim sw As Byte = Me.Check       'ラジオボタンのチェックを代入
        If Not (sw > 0) Then Return

        '変更動作
        If Me.ListView1.SelectedItems.Count = 1 Then
            'リストビューに選択項目が入っている場合
            'データーベースに問い合わせ
            Using objConnection As New OleDbConnection(cs)
                Using objCommand As New OleDbCommand("UPDATE T_Qlist " & _
                    "SET HEAD = '" & Replace(Me.txtHead.Text, "'", "''") & _
                    "', STATEMENT = '" & Replace(Me.txtStatement.Text, "'", "''") & _
                    "', SELECT1 = '" & Replace(Me.txtSelect1.Text, "'", "''") & _
                    "', SELECT2 = '" & Replace(Me.txtSelect2.Text, "'", "''") & _
                    "', SELECT3 = '" & Replace(Me.txtSelect3.Text, "'", "''") & _
                    "', SELECT4 = '" & Replace(Me.txtSelect4.Text, "'", "''") & _
                    "', ANSWER = " & sw.ToString & _
                    ", COMMENT = '" & Replace(fc.rtbComment.Rtf, "'", "''") & _
                    "'  WHERE ID = " & Me.ListView1.SelectedItems(0).Text, objConnection)
                    objConnection.Open()
                    objCommand.ExecuteNonQuery()
                    objConnection.Close()
                End Using
            End Using
            ' Unlike add and delete, an update leaves the inputs filled.
            Me.DisplayList()
        End If
    End Sub

    'クローズボタン
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    'リストビューのアイテムが選ばれたら
    'デリートと変更を有効にして内容をすべて反映
    'テキストボックスは反映
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        ' The event also fires when a selection is removed, for example by btnClear, so this
        ' branch only turns the buttons off.
        If Me.ListView1.SelectedItems.Count = 0 Then
            Me.btnDelete.Enabled = False
            Me.btnUpdate.Enabled = False
            Return
        End If
        Me.btnDelete.Enabled = True
        Me.btnUpdate.Enabled = True
        Me.btnComment.Enabled = True
        'オブジェクトに選択項目反映データーベースで内容調べる
        Using objConnection As New OleDbConnection(cs)
            Using objCommand As New OleDbCommand("SELECT " & _
            "ID, HEAD, STATEMENT, SELECT1, SELECT2, SELECT3, SELECT4, ANSWER, COMMENT" & _
            " FROM T_QList WHERE ID = " & Me.ListView1.SelectedItems(0).Text, objConnection)
                objConnection.Open()
                Dim objReader As OleDbDataReader = objCommand.ExecuteReader
                objReader.Read()
                Me.lblID.Text = objReader.GetInt32(0).ToString
                ' Columns 1 to 6 go to text box positions 1 to 6 in one loop, so the SELECT column
                ' order and the Add order in Load must stay matched.
                For i As Integer = 1 To 6
                    Me.TextCollection(i).Text = objReader.GetString(i)
                Next

                Dim an As Byte = CByte(objReader.GetInt32(7))
                fc.rtbComment.Rtf = objReader.GetString(8)
                objReader.Close()       'データーベース閉じる
                objConnection.Close()

                'データーベース反映チェックボタン見た目
                Dim rb As RadioButton = DirectCast(Me.RadioButtonCollection(an), RadioButton)
                rb.Checked = True
            End Using
        End Using
    End Sub

    '入力欄クリア
    'クリアするだけ
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Me.Initialize()
        ' Clearing the selection raises SelectedIndexChanged with no items, which disables update
        ' and delete again.
        Me.ListView1.SelectedItems.Clear()
    End Sub

    '選択項目を削除
    'ダメだったらエラー出る
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            ' Buttons go off before the delete, and the Initialize in Finally keeps them off and
            ' clears the inputs whether the delete worked or threw.
            Me.btnDelete.Enabled = False
            Me.btnUpdate.Enabled = False
            'データーベースで削除
            If Me.ListView1.SelectedItems.Count = 1 Then
                Using objConnection As New OleDbConnection(cs)
                    Using objCommand As New OleDbCommand("DELETE FROM T_Qlist " & _
                        "WHERE ID = " & Me.ListView1.SelectedItems(0).Text, objConnection)
                        objConnection.Open()
                        objCommand.ExecuteNonQuery()
                        objConnection.Close()
                    End Using
                End Using
                Me.DisplayList()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            Me.Initialize()
        End Try    '完走後内容は消してある
    End Sub

    '解説欄
    Private Sub btnComment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnComment.Click
        ' Show rather than ShowDialog keeps the comment window open beside the editor; its text is
        ' read whenever a question is added or updated.
        fc.Show()
    End Sub
End Class
