Imports System.Xml

<Collection("Program")>
Public Class DitavalTests

    <Fact>
    Public Sub FiltersAddedFromTheServersListsAreSavedAsDitaval()
        RunProgram(Sub()
                       ' Text Nothing writes no file; the call only makes sure the server runs, so
                       ' the dialog's product and audience lists come from the served www copy.
                       Serve(Nothing, Nothing)
                       Dim home As New frmHome
                       home.Show()
                       home.btnDITAVALCreator.PerformClick()
                       ' The wizard is then taken from the program's default form instances.
                       home.btnRunDitavalWizard.PerformClick()
                       Dim wizard As frmDitavalWizard = Forms.frmDitavalWizard
                       ' One choice per dialog, applied in the order the three dialogs open.
                       Dim choices As New Queue(Of Action(Of frmAddDitavalFilter))
                       choices.Enqueue(Sub(add)
                                           add.rbIncludeProduct.Checked = True
                                           add.lbProduct.SelectedIndex = 0
                                       End Sub)
                       choices.Enqueue(Sub(add)
                                           add.rbExcludeAudience.Checked = True
                                           add.lbAudience.SelectedIndex = 1
                                       End Sub)
                       choices.Enqueue(Sub(add)
                                           add.rbExcludeProduct.Checked = True
                                           add.lbProduct.SelectedIndex = 2
                                       End Sub)
                       Using answerer As New DialogAnswerer(Function(f, text)
                                                                Dim add = CType(f, frmAddDitavalFilter)
                                                                ' Each dialog lists the server's lists once and starts with nothing chosen.
                                                                Assert.Equal({"Product A", "Product B", "Product C"}, add.lbProduct.Items.Cast(Of String))
                                                                Assert.Equal({"Administrator", "Developer", "End User"}, add.lbAudience.Items.Cast(Of String))
                                                                Assert.False(add.rbIncludeProduct.Checked Or add.rbExcludeProduct.Checked Or add.rbIncludeAudience.Checked Or add.rbExcludeAudience.Checked)
                                                                Assert.Equal(-1, add.lbProduct.SelectedIndex)
                                                                ' Picks the next queued radio button and list entry.
                                                                choices.Dequeue()(add)
                                                                ' BeginInvoke runs the Add click after this answer
                                                                ' returns, inside the dialog's modal loop. Add
                                                                ' closes the dialog, so None is returned.
                                                                f.BeginInvoke(Sub() add.btnAdd.PerformClick())
                                                                Return DialogResult.None
                                                            End Function)
                           ' Each PerformClick returns only after its modal dialog closes, so the
                           ' rows arrive in queue order.
                           wizard.btnAddFilter.PerformClick()
                           wizard.btnAddFilter.PerformClick()
                           wizard.btnAddFilter.PerformClick()
                       End Using
                       Assert.Equal(3, wizard.lvFilters.Items.Count)
                       ' Include rows are light green and exclude rows light pink.
                       Assert.Equal(Color.LightGreen, wizard.lvFilters.Items(0).BackColor)
                       Assert.Equal(Color.LightPink, wizard.lvFilters.Items(1).BackColor)

                       Dim file As String = Path.Combine(NewFolder(), "filter.ditaval")
                       ' Called directly, so the save file dialog is skipped.
                       wizard.SaveDitaval(file)
                       Dim doc As New XmlDocument
                       doc.Load(file)
                       Assert.Equal("val", doc.DocumentElement.Name)
                       ' Row order is kept: audience index 1 is Developer, product index 2 is
                       ' Product C.
                       Assert.Equal({"include product Product A", "exclude audience Developer", "exclude product Product C"},
                                    doc.SelectNodes("/val/prop").Cast(Of XmlElement).Select(Function(p) p.GetAttribute("action") & " " & p.GetAttribute("att") & " " & p.GetAttribute("val")))
                   End Sub)
    End Sub

    <Fact>
    Public Sub AddFilterWithoutIncludeOrExcludeIsTurnedDown()
        RunProgram(Sub()
                       Serve(Nothing, Nothing)
                       Dim wizard As frmDitavalWizard = Forms.frmDitavalWizard
                       wizard.Show()
                       Using answerer As New DialogAnswerer(Function(f, text)
                                                                Dim add = TryCast(f, frmAddDitavalFilter)
                                                                ' The warning box that Add raises is a modal window
                                                                ' too; OK closes it.
                                                                If add Is Nothing Then Return DialogResult.OK
                                                                ' A product is selected, but no include or exclude
                                                                ' button is checked.
                                                                add.lbProduct.SelectedIndex = 0
                                                                add.BeginInvoke(Sub()
                                                                                    add.btnAdd.PerformClick()
                                                                                    ' Runs after the nested warning box closes, and
                                                                                    ' closes the dialog without adding.
                                                                                    add.btnCancel.PerformClick()
                                                                                End Sub)
                                                                Return DialogResult.None
                                                            End Function)
                           wizard.btnAddFilter.PerformClick()
                           ' Only two windows were seen: the dialog, then its warning.
                           Assert.Equal({"frmAddDitavalFilter", "You must select to include or exclude your selection. Please try again."}, answerer.Seen)
                       End Using
                       Assert.Empty(wizard.lvFilters.Items)
                   End Sub)
    End Sub

End Class
