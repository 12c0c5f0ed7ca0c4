' Validates the quiz settings and keeps a live count of the questions they select. Every edit of
' the try count, miss threshold or rate reruns ErrorCheck, which checks the three boxes in order
' and then recounts T_QList into lblTotal. A changed total in turn clamps the try count. Only a
' passing check closes the form with OK, after which Main reads the four controls back.
Imports System.Data.OleDb
Public Class frmOption
#Region "Class frmOption"
    ''' <summary>
    ''' Counts rows whose MISS reaches both txtMiss and TRY times one minus the rate. For example,
    ''' rate 70 and TRY 10 need a MISS of at least 3, a correct share of 70% or less. OleDb
    ''' parameters are positional, so the two AddWithValue calls must keep the order of the ? marks.
    ''' sNum is written only after the query succeeds.
    ''' </summary>
    Private Sub CountQ(ByRef sNum As String)
        Using con As New OleDbConnection(cs), _
            com As New OleDbCommand("SELECT COUNT(*) FROM T_QList WHERE MISS >= ?" & _
                                        " AND MISS >= TRY - TRY * ?", con)
            com.Parameters.AddWithValue("?", Int32.Parse(txtMiss.Text))
            com.Parameters.AddWithValue("?", Single.Parse(txtRate.Text) / 100)
            con.Open()
            sNum = CUShort(com.ExecuteScalar).ToString
            con.Close()
        End Using
    End Sub
    ''' <summary>
    ''' Returns False without a message while any box is empty, so half-typed input stays quiet;
    ''' otherwise the first failing box gets a message and the focus.
    ''' </summary>
    Private Function ErrorCheck()
        If txtTry.Text = "" OrElse txtMiss.Text = "" OrElse txtRate.Text = "" OrElse lblTotal.Text = "" Then
            Return False
        End If
        ' lblTotal here still holds the total from the previous count, not one for the current
        ' filters.
        If Not IsNumeric(txtTry.Text) OrElse Single.Parse(txtTry.Text) > Int32.Parse(lblTotal.Text) OrElse Single.Parse(txtTry.Text) - Fix(Single.Parse(txtTry.Text)) <> 0 Then
            MessageBox.Show("出題数は 問題数以下の数を 整数で入力してください。", "Error!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtTry.Focus()
            Return False
        End If
        ' The rate is a percentage; CountQ divides it by 100.
        If Not IsNumeric(txtRate.Text) OrElse 0 > Single.Parse(txtRate.Text) OrElse 100 < Single.Parse(txtRate.Text) Then
            MessageBox.Show("正解率は 0 以上 100 以下の数値で入力してください。", "Error!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtRate.Focus()
            Return False
        End If
        ' Only wholeness is checked for the miss threshold, so 2.5 is rejected but any whole value
        ' passes.
        If Not IsNumeric(txtMiss.Text) OrElse Single.Parse(txtMiss.Text) - Fix(Single.Parse(txtMiss.Text)) <> 0 Then
            MessageBox.Show("誤答数は整数で入力してください。", "Error!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtMiss.Focus()
            Return False
        End If
        ' lblTotal.Text is a property passed ByRef, so the count is written back after the call
        ' and raises lblTotal_TextChanged. A file whose T_QList can't be counted fails the check.
        Try
            CountQ(lblTotal.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' OK is set only after a passing check, so Main always reads a recounted lblTotal.
    ''' </summary>
    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        If ErrorCheck() Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub
    Private Sub btnEscape_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEscape.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    ''' <summary>
    ''' Setting Handled drops the key, so only digits and backspace reach txtTry and txtMiss.
    ''' </summary>
    Private Sub txtTryOrMiss_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTry.KeyPress, txtMiss.KeyPress
        If e.KeyChar < "0"c OrElse e.KeyChar > "9"c Then
            If e.KeyChar <> vbBack Then e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Works like the handler above but also lets '.' through, since the rate may have a fraction.
    ''' </summary>
    Private Sub txtRate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRate.KeyPress
        If (e.KeyChar < "0"c OrElse e.KeyChar > "9"c) AndAlso e.KeyChar <> "."c Then
            If e.KeyChar <> vbBack Then e.Handled = True
        End If
    End Sub
    Private Sub txtTryOrRateOrMiss_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTry.TextChanged, txtRate.TextChanged, txtMiss.TextChanged
        ' Each keystroke therefore runs a database count and may show a message box.
        ErrorCheck()
    End Sub
    Private Sub lblTotal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblTotal.TextChanged
        ' Keeps txtTry no larger than the total; the assignment raises txtTry.TextChanged and so
        ' reruns ErrorCheck.
        If IsNumeric(txtTry.Text) AndAlso Int32.Parse(txtTry.Text) > Int32.Parse(lblTotal.Text) Then txtTry.Text = lblTotal.Text
    End Sub
#End Region
End Class
