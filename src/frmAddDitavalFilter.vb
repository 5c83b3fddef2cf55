Imports System.IO
Imports System.Net
''' <summary>
''' A dialog fills two list boxes, one with products and one with audiences, from plain-text files
''' fetched over HTTP, with one entry per line. The user picks include or exclude for a product or
''' an audience through four radio buttons, and btnAdd_Click turns that choice into a coloured row
''' on frmDitavalWizard.lvFilters. After adding the row, it rewrites the product list into the
''' user's VB settings section. The audience list is downloaded only when no DitavalAudience value
''' exists in that registry section; otherwise lbAudience starts empty.
''' </summary>
Public Class frmAddDitavalFilter

    Private Sub frmAddDitavalFilter_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        OpenProductList()
        ' Read in the existing list of audience values from the USER registry
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\VB and VBA Program Settings\SelvoTix DITA Tools", "DitavalAudience", Nothing) Is Nothing Then
            OpenAudienceList()
        End If
        Me.CenterToParent()

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub OpenProductList()
        Dim request As HttpWebRequest = HttpWebRequest.Create("http://docs.example/Help/RalleVan/runtime_resources/products.txt")
        Dim response As HttpWebResponse
        ' GetResponse blocks the form's load until the server answers, and a network failure
        ' raises an exception out of the Load handler.
        response = request.GetResponse()
        Dim streamer As New StreamReader(response.GetResponseStream())

        Do Until streamer.EndOfStream
            lbProduct.Items.Add(streamer.ReadLine)
        Loop
        ' Closing the response frees its connection for the next list.
        streamer.Close()

    End Sub

    Private Sub OpenAudienceList()
        Dim request As HttpWebRequest = HttpWebRequest.Create("http://docs.example/Help/RalleVan/runtime_resources/audience.txt")
        Dim response As HttpWebResponse
        response = request.GetResponse()
        Dim streamer As New StreamReader(response.GetResponseStream())

        Do Until streamer.EndOfStream
            lbAudience.Items.Add(streamer.ReadLine)
        Loop
        streamer.Close()

    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        On Error GoTo ErrorHandler

        Dim lvItem As ListViewItem
        ' A bound of 3 gives four slots: action, kind, and value in slots 0 to 2, while slot 3
        ' stays Nothing and becomes an empty fourth column.
        Dim myList(3) As String

        ' Select Include or Exclude
        If rbIncludeProduct.Checked Then
            myList(0) = "include"
        ElseIf rbExcludeProduct.Checked Then
            myList(0) = "exclude"
        ElseIf rbIncludeAudience.Checked Then
            myList(0) = "include"
        ElseIf rbExcludeAudience.Checked Then
            myList(0) = "exclude"
        End If

        ' When no radio button is checked, myList(0) is still Nothing, so both comparisons fail
        ' and the user is warned before anything is added.
        If Not myList(0) = "include" And Not myList(0) = "exclude" Then
            MsgBox("You must select to include or exclude your selection. Please try again.")
            Exit Sub
        End If

        ' Select product or audience
        If rbIncludeProduct.Checked Or rbExcludeProduct.Checked Then
            myList(1) = "product"
            myList(2) = lbProduct.SelectedItem.ToString
        ElseIf rbIncludeAudience.Checked Or rbExcludeAudience.Checked Then
            myList(1) = "audience"
            myList(2) = lbAudience.SelectedItem.ToString
        End If

        lvItem = New ListViewItem(myList)
        If myList(0) = "include" Then
            lvItem.BackColor = Color.LightGreen
        ElseIf myList(0) = "exclude" Then
            lvItem.BackColor = Color.LightPink
        End If


        frmDitavalWizard.lvFilters.Items.Add(lvItem)

        ' The whole DitavalProducts section is cleared first, so entries from a longer earlier
        ' list do not survive. For example, three products are stored under keys "0", "1" and "2".
        DeleteSetting("SelvoTix DITA Tools", "DitavalProducts", Nothing)
        Dim i As Integer
        For i = 0 To lbProduct.Items.Count - 1
            SaveSetting("SelvoTix DITA Tools", "DitavalProducts", i.ToString, lbProduct.Items(i).ToString)
        Next
        Me.Close()
        Exit Sub

ErrorHandler:
        ' Error codes 0, 2448 and 5 resume at the statement after the failure. Any other code
        ' shows a message, and the form stays open.
        Select Case Err.Number
            Case 0
                Resume Next
            Case 2448
                Resume Next
            Case 5
                Resume Next
            Case Else
                MsgBox(Err.Number & ": " & Err.Description)
        End Select
    End Sub

    Private Sub rbInclude_CheckedChanged(sender As Object, e As EventArgs) Handles rbIncludeProduct.CheckedChanged

    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub

End Class
