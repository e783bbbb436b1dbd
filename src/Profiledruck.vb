' Prints the text in drucktext as one page on the default printer and shows a message box if
' printing fails.
Imports System.Drawing.Printing

Module Profiledruck
    Public Sub Ausdrucken()
        Try
            Dim druck As New PrintDocument()
            ' Printing is done in the PrintPage handler.
            AddHandler druck.PrintPage, AddressOf PrintText
            druck.Print()
        Catch ex As Exception
            MessageBox.Show("Leider ist beim Drucken ein Fehler aufgetreten", ex.ToString)
        End Try
    End Sub
    Private Sub PrintText(ByVal sender As Object, ByVal ev As PrintPageEventArgs)
        Using schrift As New Font("Courier New", 10, FontStyle.Bold)
            ev.Graphics.DrawString(drucktext, schrift, Brushes.Black, 60, 100)
        End Using
        ' Ends the print job after this single page.
        ev.HasMorePages = False
    End Sub
End Module
