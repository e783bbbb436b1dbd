''' <summary>
''' Presents a run of items one at a time and collects a rating from 1 to 5 for each, stored in
''' VariablenGlobal.itw under the item's number. Shared state drives everything: lauf is the 1-based
''' position in the run, grenze the last position, mix maps a position to the item shown there, and
''' item holds the item currently displayed. The five rating buttons and the digit keys 1 to 5 each
''' record a rating and advance, and Button6 steps back one position. Once lauf passes grenze, the
''' form finishes and shows Button7. The text for each item comes from Itemtext.
''' </summary>
Public Class Bewertung
        Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

        End Sub
    ''' <summary>
    ''' Fills the display from whatever position the shared state already holds, so the caller must
    ''' set lauf, item and the mix order before the form is shown. If lauf already exceeds grenze,
    ''' the text box and label are left untouched.
    ''' </summary>
    Private Sub Bewertung_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If VariablenGlobal.grenze >= VariablenGlobal.lauf Then
            TextBox1.Text = Itemtext(VariablenGlobal.item)
            Label3.Text = "Item " & VariablenGlobal.lauf & " von " & VariablenGlobal.grenze.ToString
        End If
    End Sub

    Private Sub MaskedTextBox1_MaskInputRejected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs)

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub

    ''' <summary>
    ''' Rates the current item 1. Button2 to Button5 repeat this logic with ratings 2 to 5, and
    ''' Bewertung_KeyPress repeats it again for the digit keys, so any change to the stepping rules
    ''' has to be made in all ten places.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click


        ' Normal step: only a position before the last one advances to a new item. While zurueck
        ' is True this branch is skipped, and a click before the last position then records
        ' nothing. And evaluates both operands, which is harmless here because neither has side
        ' effects.
        If (VariablenGlobal.grenze > VariablenGlobal.lauf) And (VariablenGlobal.zurueck = False) Then
            ' The rating is written before lauf moves, so it lands on the item that was displayed.
            VariablenGlobal.itw(VariablenGlobal.item) = 1
            VariablenGlobal.lauf = VariablenGlobal.lauf + 1
            ' mix is read only after the check that lauf was below grenze, so the index never
            ' exceeds grenze. Example: with grenze 3, lauf 2 becomes 3, item becomes mix(3) and
            ' the label reads "Item 3 von 3".
            VariablenGlobal.item = VariablenGlobal.mix(VariablenGlobal.lauf)
            TextBox1.Text = Itemtext(VariablenGlobal.item)
            Label3.Text = "Item " & VariablenGlobal.lauf & " von " & VariablenGlobal.grenze.ToString
            VariablenGlobal.zurueck = False
        Else
            ' At the last position the rating is still stored, but lauf is pushed one past grenze
            ' without reading mix, since there is no next item. Continuing the example, lauf 3
            ' becomes 4.
            If VariablenGlobal.grenze = VariablenGlobal.lauf Then
                VariablenGlobal.itw(VariablenGlobal.item) = 1
                VariablenGlobal.lauf = VariablenGlobal.lauf + 1
            End If
        End If
        ' This is true once the last item has been rated (lauf is grenze + 1). It runs after
        ' either branch, so it also catches a form whose lauf had already passed grenze. The text
        ' is cleared and Button7 shown before Close ends the form.
        If VariablenGlobal.grenze < VariablenGlobal.lauf Then
            TextBox1.Text = ""
            Button7.Visible = True
            Close()
        End If

    End Sub

    ''' <summary>
    ''' Same stepping as Button1_Click, storing rating 2.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click


        If (VariablenGlobal.grenze > VariablenGlobal.lauf) And (VariablenGlobal.zurueck = False) Then
            VariablenGlobal.itw(VariablenGlobal.item) = 2
            VariablenGlobal.lauf = VariablenGlobal.lauf + 1
            VariablenGlobal.item = VariablenGlobal.mix(VariablenGlobal.lauf)
            TextBox1.Text = Itemtext(VariablenGlobal.item)
            Label3.Text = "Item " & VariablenGlobal.lauf & " von " & VariablenGlobal.grenze.ToString
            VariablenGlobal.zurueck = False
        Else
            If VariablenGlobal.grenze = VariablenGlobal.lauf Then
                VariablenGlobal.itw(VariablenGlobal.item) = 2
                VariablenGlobal.lauf = VariablenGlobal.lauf + 1

            End If
        End If
        If VariablenGlobal.grenze < VariablenGlobal.lauf Then
            TextBox1.Text = ""
            Button7.Visible = True
            Close()
        End If

    End Sub

    ''' <summary>
    ''' Same stepping as Button1_Click, storing rating 3.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click


        If (VariablenGlobal.grenze > VariablenGlobal.lauf) And (VariablenGlobal.zurueck = False) Then
            VariablenGlobal.itw(VariablenGlobal.item) = 3
            VariablenGlobal.lauf = VariablenGlobal.lauf + 1
            VariablenGlobal.item = VariablenGlobal.mix(VariablenGlobal.lauf)
            TextBox1.Text = Itemtext(VariablenGlobal.item)
            Label3.Text = "Item " & VariablenGlobal.lauf & " von " & VariablenGlobal.grenze.ToString
            VariablenGlobal.zurueck = False
        Else
            If VariablenGlobal.grenze = VariablenGlobal.lauf Then
                VariablenGlobal.itw(VariablenGlobal.item) = 3
                VariablenGlobal.lauf = VariablenGlobal.lauf + 1

            End If
        End If
        If VariablenGlobal.grenze < VariablenGlobal.lauf Then
            TextBox1.Text = ""
            Button7.Visible = True
            Close()
        End If

    End Sub

    ''' <summary>
    ''' Same stepping as Button1_Click, storing rating 4.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click


        If (VariablenGlobal.grenze > VariablenGlobal.lauf) And (VariablenGlobal.zurueck = False) Then
            VariablenGlobal.itw(VariablenGlobal.item) = 4
            VariablenGlobal.lauf = VariablenGlobal.lauf + 1
            VariablenGlobal.item = VariablenGlobal.mix(VariablenGlobal.lauf)
            TextBox1.Text = Itemtext(VariablenGlobal.item)
            Label3.Text = "Item " & VariablenGlobal.lauf & " von " & VariablenGlobal.grenze.ToString
            VariablenGlobal.zurueck = False
        Else
            If VariablenGlobal.grenze = VariablenGlobal.lauf Then
                VariablenGlobal.itw(VariablenGlobal.item) = 4
                VariablenGlobal.lauf = VariablenGlobal.lauf + 1

            End If
        End If
        If VariablenGlobal.grenze < VariablenGlobal.lauf Then
            TextBox1.Text = ""
            Button7.Visible = True
            Close()
        End If

    End Sub

    ''' <summary>
    ''' Same stepping as Button1_Click, storing rating 5.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click


        If (VariablenGlobal.grenze > VariablenGlobal.lauf) And (VariablenGlobal.zurueck = False) Then
            VariablenGlobal.itw(VariablenGlobal.item) = 5
            VariablenGlobal.lauf = VariablenGlobal.lauf + 1
            VariablenGlobal.item = VariablenGlobal.mix(VariablenGlobal.lauf)
            TextBox1.Text = Itemtext(VariablenGlobal.item)
            Label3.Text = "Item " & VariablenGlobal.lauf & " von " & VariablenGlobal.grenze.ToString
            VariablenGlobal.zurueck = False
        Else
            If VariablenGlobal.grenze = VariablenGlobal.lauf Then
                VariablenGlobal.itw(VariablenGlobal.item) = 5
                VariablenGlobal.lauf = VariablenGlobal.lauf + 1

            End If
        End If
        If VariablenGlobal.grenze < VariablenGlobal.lauf Then
            TextBox1.Text = ""
            Button7.Visible = True
            Close()
        End If

    End Sub

    ''' <summary>
    ''' The keyboard route to the same ratings. Each digit branch mirrors the matching button
    ''' handler, but finishing sets DialogResult to Yes instead of calling Close. For a form shown
    ''' with ShowDialog, this ends the dialog and returns Yes to the caller. Keys other than 1 to 5
    ''' fall through every branch with no effect.
    ''' </summary>
    Private Sub Bewertung_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' A rating digit is handled here, so it is not typed into TextBox1 as well.
        If e.KeyChar >= "1" And e.KeyChar <= "5" Then e.Handled = True

        If e.KeyChar = "1" Then

            ' Same conditions as the button handlers: advance when before the last position and
            ' zurueck is False, otherwise record only at the last position.
            If (VariablenGlobal.grenze > VariablenGlobal.lauf) And (VariablenGlobal.zurueck = False) Then
                VariablenGlobal.itw(VariablenGlobal.item) = 1
                VariablenGlobal.lauf = VariablenGlobal.lauf + 1
                VariablenGlobal.item = VariablenGlobal.mix(VariablenGlobal.lauf)
                TextBox1.Text = Itemtext(VariablenGlobal.item)
                Label3.Text = "Item " & VariablenGlobal.lauf & " von " & VariablenGlobal.grenze.ToString
                VariablenGlobal.zurueck = False
            Else
                If VariablenGlobal.grenze = VariablenGlobal.lauf Then
                    VariablenGlobal.itw(VariablenGlobal.item) = 1
                    VariablenGlobal.lauf = VariablenGlobal.lauf + 1
                End If

            End If
            ' lauf past grenze means the final item was just rated.
            If VariablenGlobal.grenze < VariablenGlobal.lauf Then
                TextBox1.Text = ""
                Button7.Visible = True
                Me.DialogResult = System.Windows.Forms.DialogResult.Yes
            End If
        End If

        '*** 2 ***
        If e.KeyChar = "2" Then

            ' Digit 2 stores rating 2 with the same stepping as Button2_Click.
            If (VariablenGlobal.grenze > VariablenGlobal.lauf) And (VariablenGlobal.zurueck = False) Then
                VariablenGlobal.itw(VariablenGlobal.item) = 2
                VariablenGlobal.lauf = VariablenGlobal.lauf + 1
                VariablenGlobal.item = VariablenGlobal.mix(VariablenGlobal.lauf)
                TextBox1.Text = Itemtext(VariablenGlobal.item)
                Label3.Text = "Item " & VariablenGlobal.lauf & " von " & VariablenGlobal.grenze.ToString
                VariablenGlobal.zurueck = False
            Else
                If VariablenGlobal.grenze = VariablenGlobal.lauf Then
                    VariablenGlobal.itw(VariablenGlobal.item) = 2
                    VariablenGlobal.lauf = VariablenGlobal.lauf + 1
                End If
            End If
            ' Ends the run with DialogResult Yes, as for digit 1.
            If VariablenGlobal.grenze < VariablenGlobal.lauf Then
                TextBox1.Text = ""
                Button7.Visible = True
                Me.DialogResult = System.Windows.Forms.DialogResult.Yes
            End If
        End If
        '*** 3 ***
        If e.KeyChar = "3" Then
            ' Digit 3 stores rating 3 with the same stepping as Button3_Click.
            If (VariablenGlobal.grenze > VariablenGlobal.lauf) And (VariablenGlobal.zurueck = False) Then
                VariablenGlobal.itw(VariablenGlobal.item) = 3
                VariablenGlobal.lauf = VariablenGlobal.lauf + 1
                VariablenGlobal.item = VariablenGlobal.mix(VariablenGlobal.lauf)
                TextBox1.Text = Itemtext(VariablenGlobal.item)
                Label3.Text = "Item " & VariablenGlobal.lauf & " von " & VariablenGlobal.grenze.ToString
                VariablenGlobal.zurueck = False
            Else
                If VariablenGlobal.grenze = VariablenGlobal.lauf Then
                    VariablenGlobal.itw(VariablenGlobal.item) = 3
                    VariablenGlobal.lauf = VariablenGlobal.lauf + 1
                End If
            End If
            If VariablenGlobal.grenze < VariablenGlobal.lauf Then
                TextBox1.Text = ""
                Button7.Visible = True
                Me.DialogResult = System.Windows.Forms.DialogResult.Yes
            End If
        End If
        '*** 4 ***
        If e.KeyChar = "4" Then

            ' Digit 4 stores rating 4 with the same stepping as Button4_Click.
            If (VariablenGlobal.grenze > VariablenGlobal.lauf) And (VariablenGlobal.zurueck = False) Then
                VariablenGlobal.itw(VariablenGlobal.item) = 4
                VariablenGlobal.lauf = VariablenGlobal.lauf + 1
                VariablenGlobal.item = VariablenGlobal.mix(VariablenGlobal.lauf)
                TextBox1.Text = Itemtext(VariablenGlobal.item)
                Label3.Text = "Item " & VariablenGlobal.lauf & " von " & VariablenGlobal.grenze.ToString
                VariablenGlobal.zurueck = False
            Else
                If VariablenGlobal.grenze = VariablenGlobal.lauf Then
                    VariablenGlobal.itw(VariablenGlobal.item) = 4
                    VariablenGlobal.lauf = VariablenGlobal.lauf + 1
                End If
            End If
            If VariablenGlobal.grenze < VariablenGlobal.lauf Then
                TextBox1.Text = ""
                Button7.Visible = True
                Me.DialogResult = System.Windows.Forms.DialogResult.Yes
            End If
        End If
        '*** 5 ***
        If e.KeyChar = "5" Then

            ' Digit 5 stores rating 5 with the same stepping as Button5_Click.
            If (VariablenGlobal.grenze > VariablenGlobal.lauf) And (VariablenGlobal.zurueck = False) Then
                VariablenGlobal.itw(VariablenGlobal.item) = 5
                VariablenGlobal.lauf = VariablenGlobal.lauf + 1
                VariablenGlobal.item = VariablenGlobal.mix(VariablenGlobal.lauf)
                TextBox1.Text = Itemtext(VariablenGlobal.item)
                Label3.Text = "Item " & VariablenGlobal.lauf & " von " & VariablenGlobal.grenze.ToString
                VariablenGlobal.zurueck = False
            Else
                If VariablenGlobal.grenze = VariablenGlobal.lauf Then
                    VariablenGlobal.itw(VariablenGlobal.item) = 5
                    VariablenGlobal.lauf = VariablenGlobal.lauf + 1
                End If
            End If
            If VariablenGlobal.grenze < VariablenGlobal.lauf Then
                TextBox1.Text = ""
                Button7.Visible = True
                Me.DialogResult = System.Windows.Forms.DialogResult.Yes
            End If
        End If
    End Sub

    ''' <summary>
    ''' Goes back one position and clears that item's rating, so the earlier answer has to be given
    ''' again. Example: lauf 3 becomes 2, item becomes mix(2), and itw(mix(2)) is set to 0.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Stops at position 1, so lauf never drops below 1 and mix is never read at position 0.
        If VariablenGlobal.lauf > 1 Then
            ' Clearing zurueck lets the normal advance branch in the rating handlers run on the
            ' next rating.
            VariablenGlobal.zurueck = False
            VariablenGlobal.lauf = VariablenGlobal.lauf - 1
            VariablenGlobal.item = VariablenGlobal.mix(VariablenGlobal.lauf)

            ' The old rating is discarded rather than kept, so this item counts as unrated until a
            ' rating handler stores a new value.
            VariablenGlobal.itw(VariablenGlobal.item) = 0
            TextBox1.Text = Itemtext(VariablenGlobal.item)
            Label3.Text = "Item " & VariablenGlobal.lauf & " von " & VariablenGlobal.grenze.ToString
        End If
    End Sub

    ''' <summary>
    ''' Button7 becomes visible only through the finishing code in the rating handlers. Clicking it
    ''' ends the form with DialogResult Cancel.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close()
        ' Runs after Close and hides the button again on this form instance.
        Button7.Visible = False

    End Sub

End Class
