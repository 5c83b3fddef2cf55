' Rebuilds a DITA map's markup as plain text so that it can be read and saved as a log. The browse
' button sets up the shared open dialog. Its FileOk handler copies the chosen path into
' txtDitamap, where a path can also be typed by hand. Collecting clears txtDitamapContents, then
' reads that path with an XmlTextReader and appends start tags with their attributes, text and end
' tags. Saving writes whatever the box then holds to a chosen text file.
Imports System.IO
Imports System.Xml
Public Class frmContentCrawler
    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        Dim myStream As System.IO.Stream
        myStream = OpenFileDialog1.OpenFile()
        txtDitamap.Text = OpenFileDialog1.FileName
        If (myStream IsNot Nothing) Then
            myStream.Close()
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        OpenFileDialog1.Title = "Please Select a Ditamap"
        OpenFileDialog1.Filter = "Ditamap Files|*.ditamap"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.InitialDirectory = "C:\"
        OpenFileDialog1.ShowDialog()
    End Sub

    Private Sub frmContentCrawler_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.CenterToParent()
    End Sub

    Private Sub btnCollectContent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCollectContent.Click
        txtDitamapContents.Text = ""
        ' A missing or unreadable map is reported instead of ending the program.
        On Error GoTo ReadError
        Dim xmlr As XmlTextReader = New XmlTextReader(txtDitamap.Text)
        ' With no resolver, a DOCTYPE's external DTD is not fetched from disk or network.
        xmlr.XmlResolver = Nothing
        While xmlr.Read()
            ' Node types not listed here are dropped, such as whitespace, comments and processing
            ' instructions, so the source's indentation is not copied.
            Select Case xmlr.NodeType
                Case XmlNodeType.Element
                    txtDitamapContents.Text = txtDitamapContents.Text & "<" & xmlr.Name
                    If xmlr.HasAttributes Then
                        While xmlr.MoveToNextAttribute()
                            txtDitamapContents.Text = txtDitamapContents.Text & " " & xmlr.Name & "=""" & xmlr.Value & """"
                        End While
                    End If
                    ' Each start tag closes with ">" and then a line break, e.g. <topicref href="a.xml">.
                    txtDitamapContents.Text = txtDitamapContents.Text & ">" & vbCr & vbLf
                Case XmlNodeType.Text
                    txtDitamapContents.Text = txtDitamapContents.Text & xmlr.Value
                ' End tags get no line break, so the next start tag follows on the same line, e.g.
                ' </topicref><topicref href="b.xml">.
                Case XmlNodeType.EndElement
                    txtDitamapContents.Text = txtDitamapContents.Text & "</" & xmlr.Name
                    txtDitamapContents.Text = txtDitamapContents.Text & ">"
            End Select
        End While
        xmlr.Close()
        Console.ReadLine()
        Exit Sub
ReadError:
        MsgBox(Err.Description)
        ' xmlr is still Nothing when the constructor itself failed.
        If xmlr IsNot Nothing Then xmlr.Close()
    End Sub

    Private Sub btnSaveLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveLog.Click
        Using saveLog As New SaveFileDialog
            saveLog.Title = "Please Name the Log"
            saveLog.Filter = "Text Files|*.txt"
            If saveLog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                File.WriteAllText(saveLog.FileName, txtDitamapContents.Text)
            End If
        End Using
    End Sub
End Class
