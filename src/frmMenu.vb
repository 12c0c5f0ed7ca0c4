''' <summary>
''' Lets the user open or create an Access .mdb file, keeping its path in fa and a Jet OLEDB
''' connection string built from it in cs, then closes with a DialogResult naming the chosen action.
''' Execute returns Yes, Edit returns Abort and Quit returns Cancel, so whatever shows this form
''' must read that result once it closes.
''' </summary>
Public Class frmMenu
    Friend Sub New()

        ' この呼び出しは Windows フォーム デザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        If fa = "" Then
            btnExecute.Enabled = False
            btnEdit.Enabled = False
        End If
    End Sub

    Private Sub btnExecute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExecute.Click
        Me.DialogResult = Windows.Forms.DialogResult.Yes
        Me.Close()
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Me.DialogResult = Windows.Forms.DialogResult.Abort
        Me.Close()
    End Sub

    Private Sub btnFileSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFileSelect.Click
        Using d As OpenFileDialog = New OpenFileDialog()
            d.Filter = "Accessファイル(*.mdb)|*.mdb|とりあえずすべてのファイル(*.*)|*.*"
            d.FilterIndex = 1
            d.Title = "問題ファイル選択"

            ' Only an OK result changes fa and cs. Cancelling keeps the earlier file and button
            ' states.
            If d.ShowDialog() = Windows.Forms.DialogResult.OK Then
                'OKボタンがクリックされたとき、選択されたファイル名を表示する
                fa = d.FileName
                cs = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source = " & fa
                Me.Text = System.IO.Path.GetFileName(fa)
                btnExecute.Enabled = True
                btnEdit.Enabled = True
                d.Dispose()
                Exit Sub
            Else
                d.Dispose()
            End If
        End Using

    End Sub

    Private Sub btnCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreate.Click

        Using sfd As SaveFileDialog = New SaveFileDialog()
            '上書き確認のダイアログを表示する
            'デフォルトでOverwritePrompt 
            sfd.FileName = "オワタ.mdb"
            sfd.Filter = "Accessファイル(*.mdb)|*.mdb"
            sfd.FilterIndex = 1
            sfd.Title = "新しい問題ファイルの作成"
            ' SaveFileDialog asks before overwriting by default, so choosing an existing file
            ' prompts first.
            If sfd.ShowDialog() = DialogResult.OK Then
                fa = sfd.FileName
                cs = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source = " & fa
                Me.Text = System.IO.Path.GetFileName(fa)
                btnExecute.Enabled = True
                btnEdit.Enabled = True
                sfd.Dispose()
                GoTo FILECREATE
            Else
                sfd.Dispose()
                GoTo TOSTOP
            End If
        End Using
TOSTOP:
        Exit Sub
FILECREATE:
        Try
            ' Copies the bundled QList resource bytes to the new path. False means replace, not
            ' append, so an existing file is overwritten. Failures only show a warning.
            My.Computer.FileSystem.WriteAllBytes(fa, My.Resources.Resources.QList, False)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub btnQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuit.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
