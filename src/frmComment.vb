''' <summary>
''' Dialog for editing a rich-text comment: buttons toggle bold, italic and underline on the
''' selection, menu items set its colour, and Close hides the form with a Cancel result.
''' </summary>
Public Class frmComment
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Hiding rather than closing keeps the form and the box's text alive, so the caller can
        ' read Cancel and show the same instance again.
        Me.DialogResult = DialogResult.Cancel
        Me.Hide()
    End Sub

    Private Sub btnFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Using fd As New FontDialog
        End Using
    End Sub

    Private Sub btnBold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBold.Click
        ToggleStyle(FontStyle.Bold)
    End Sub

    Private Sub btnUnderline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnderline.Click
        ToggleStyle(FontStyle.Underline)
    End Sub

    Private Sub btnItalic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItalic.Click
        ToggleStyle(FontStyle.Italic)
    End Sub

    ''' <summary>
    ''' Turns style on or off for the selected text; with nothing selected, for text typed next at
    ''' the caret. A selection of mixed fonts takes the style of the box's font.
    ''' </summary>
    Private Sub ToggleStyle(ByVal style As FontStyle)
        Dim f As Font = If(Me.rtbComment.SelectionFont, Me.rtbComment.Font)
        ' Xor flips only the requested bit and keeps the others: Bold|Italic Xor Bold leaves
        ' Italic, and Italic Xor Bold gives Bold|Italic.
        Me.rtbComment.SelectionFont = New Font(f, f.Style Xor style)
    End Sub

    Private Sub tsmiRed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRed.Click
        ' Like the other colour items, this colours the selection or, with nothing selected, the
        ' text typed next.
        Me.rtbComment.SelectionColor = System.Drawing.Color.Red
    End Sub

    Private Sub tsmiBlue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiBlue.Click
        Me.rtbComment.SelectionColor = System.Drawing.Color.Blue
    End Sub

    Private Sub tsmiGreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiGreen.Click
        Me.rtbComment.SelectionColor = System.Drawing.Color.Green
    End Sub

    Private Sub tsmiNormal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNormal.Click
        ' Normal means black, not the box's ForeColor, so the two differ if that colour was
        ' changed.
        Me.rtbComment.SelectionColor = System.Drawing.Color.Black
    End Sub
End Class
