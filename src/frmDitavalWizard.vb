Imports System.Xml
''' <summary>
''' Lists the filters that frmAddDitavalFilter adds as rows (include or exclude, product or
''' audience, the value) and saves them as a DITAVAL file.
''' </summary>
Public Class frmDitavalWizard

    ''' <summary>
    ''' Each filter gets a fresh dialog, which lists the server's products and audiences once.
    ''' </summary>
    Private Sub btnAddFilter_Click(sender As Object, e As EventArgs) Handles btnAddFilter.Click
        Using addFilter As New frmAddDitavalFilter
            addFilter.ShowDialog(Me)
        End Using
    End Sub

    ''' <summary>
    ''' The save dialog starts in the default DITAVAL folder stored by Settings.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        With SaveFileDialog1
            .Filter = "DITAVAL Files|*.ditaval"
            .InitialDirectory = GetSetting("SelvoTix DITA Tools", "Locations", "Ditaval", "")
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                SaveDitaval(.FileName)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Writes a val root with one prop per row, in the rows' order. For example, the row
    ''' include / product / A gives prop action="include" att="product" val="A".
    ''' </summary>
    Public Sub SaveDitaval(ByVal fileName As String)
        Using writer As XmlWriter = XmlWriter.Create(fileName, New XmlWriterSettings With {.Indent = True})
            writer.WriteStartElement("val")
            For Each row As ListViewItem In lvFilters.Items
                writer.WriteStartElement("prop")
                writer.WriteAttributeString("action", row.SubItems(0).Text)
                writer.WriteAttributeString("att", row.SubItems(1).Text)
                writer.WriteAttributeString("val", row.SubItems(2).Text)
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()
        End Using
    End Sub

End Class
