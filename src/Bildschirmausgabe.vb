''' <summary>
''' Shows the lines collected in VariablenGlobal.ausgabe in a text box and can print that text over
''' as many pages as needed. Loading the form copies the lines in. The print button hands
''' PrintDocument1 to a print dialog and starts printing. PrintPage then receives one call per page
''' and consumes StringToPrint piece by piece until it is used up. Two buttons close the form with a
''' Cancel result.
''' </summary>
Public Class Bildschirmausgabe

    Private PrintPageSettings As New System.Drawing.Printing.PageSettings()
    Private StringToPrint As String
    ''' <summary>
    ''' A bold monospaced font keeps the space-padded labels aligned on paper.
    ''' </summary>
    Private PrintFont As New System.Drawing.Font("Courier New", 9, FontStyle.Bold)

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            PrintDocument1.DefaultPageSettings = PrintPageSettings
            ' The text is captured here because PrintPage shortens StringToPrint as it goes.
            StringToPrint = TextBox1.Text
            PrintDialog1.Document = PrintDocument1
            Dim printResult As DialogResult = PrintDialog1.ShowDialog()
            If printResult = System.Windows.Forms.DialogResult.OK Then
                PrintDocument1.Print()
            End If

        Catch ex As Exception
            ' Any failure while printing only shows its message, and the form stays open.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim CharsFitted As Integer
        Dim LinesFilled As Integer
        Dim PageFormat As New System.Drawing.StringFormat()

        Dim PrintArea As New System.Drawing.RectangleF(e.MarginBounds.Left, _
                                                       e.MarginBounds.Top, _
                                                       e.MarginBounds.Width, _
                                                       e.MarginBounds.Height)
        ' One line height is taken off the measured area so that MeasureString counts only the
        ' characters whose lines fit completely on the page.
        Dim SizeToPrint As New System.Drawing.SizeF(e.MarginBounds.Width, _
                                                    e.MarginBounds.Height - _
                                                    PrintFont.GetHeight(e.Graphics))

        PageFormat.Trimming = StringTrimming.Word
        e.Graphics.MeasureString(StringToPrint, _
                                 PrintFont, _
                                 SizeToPrint, _
                                 PageFormat, _
                                 CharsFitted, _
                                 LinesFilled _
                                 )
        ' Example: for 5000 characters, if 3000 fit, this page draws characters 0 to 2999, and the
        ' next page starts at character 3000. Empty text gives CharsFitted 0 and ends at once.
        Dim StringToPrintThisPage As String = StringToPrint.Substring(0, CharsFitted)
        e.Graphics.DrawString(StringToPrintThisPage, _
                              PrintFont, _
                              System.Drawing.Brushes.Black, _
                              PrintArea, _
                              PageFormat)
        If CharsFitted < StringToPrint.Length Then
            StringToPrint = StringToPrint.Substring(CharsFitted)
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            ' Restoring the full text lets a later print start again from the beginning.
            StringToPrint = TextBox1.Text
        End If
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub

    Private Sub Bildschirmausgabe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The shared counter VariablenGlobal.i serves as the loop variable, so its value changes
        ' as a side effect of loading this form.
        For VariablenGlobal.i = 1 To VariablenGlobal.Zeilenanzahl
            TextBox1.AppendText(VariablenGlobal.ausgabe(VariablenGlobal.i) + vbCrLf)
        Next
        TextBox2.Focus()


    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()


    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged

    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

End Class
