''' <summary>
''' Drives the real application from a test: a one-shot timer fires once the message loop started by
''' Run is pumping, clicks through the forms and records what it sees, and closing every form lets
''' Run return so the recorded strings can be checked afterwards.
''' </summary>
Public Class StartTests

    ''' <summary>
    ''' The program starts on Form1; its buttons open Form2 and Form3 with their
    ''' permissible stresses; closing either returns to Form1; closing Form1 ends the run.
    ''' </summary>
    <Fact>
    Public Sub StartOpensBothCalculationFormsAndCloseReturns()
        Dim lstSeen As New List(Of String)
        ' The tick handler can only run inside the message loop that Run below starts, so the
        ' timer is started first.
        Dim tmrUser As New Timer With {.Interval = 200}
        AddHandler tmrUser.Tick,
            Sub()
                ' Stopped at once so the clicks run a single time even if another tick falls due
                ' while they execute.
                tmrUser.Stop()
                Try
                    ' Single throws when zero or several Form1 instances are open, and the Catch
                    ' turns that into a recorded message.
                    Dim frmStart = Application.OpenForms.OfType(Of Rail_Stresses.Form1)().Single()
                    frmStart.btnStandard.PerformClick()
                    Dim frmStandard = Application.OpenForms.OfType(Of Rail_Stresses.Form2)().Single()
                    lstSeen.Add(frmStandard.Visible & " " & frmStandard.lblPermissible.Text)
                    frmStandard.btnClose.PerformClick()
                    frmStart.btnNonStandard.PerformClick()
                    Dim frmNonStandard = Application.OpenForms.OfType(Of Rail_Stresses.Form3)().Single()
                    lstSeen.Add(frmNonStandard.Visible & " " & frmNonStandard.lblPermissible.Text)
                    frmNonStandard.btnClose.PerformClick()
                    lstSeen.Add(String.Join(",", Application.OpenForms.Cast(Of Form)().Select(Function(f) f.Name)))
                Catch ex As Exception
                    ' Any failure becomes an entry in the list rather than escaping the handler,
                    ' so the assertions report it.
                    lstSeen.Add(ex.Message)
                Finally
                    ' ToList copies the collection because closing a form removes it from
                    ' OpenForms during the loop.
                    For Each frm In Application.OpenForms.Cast(Of Form)().ToList()
                        frm.Close()
                    Next
                End Try
            End Sub
        tmrUser.Start()
        Rail_Stresses.My.MyProject.Application.Run(New String() {})

        ' Exactly three entries means no exception occurred: two form readings and the names of
        ' the remaining forms.
        Assert.Equal(3, lstSeen.Count)
        For Each strForm In lstSeen.Take(2)
            ' Each entry joins Visible, which prints as True, to the label text, so a shown form
            ' yields this prefix.
            Assert.StartsWith("True Permissible Stresses (Kg/sqmm)", strForm)
            Assert.Contains("FREE        30.00       36.20", strForm)
            Assert.Contains("SWR         24.25       30.25", strForm)
            Assert.Contains("LWR         19.25       25.25", strForm)
        Next
        Assert.Equal("Form1", lstSeen(2))
        Assert.Empty(Application.OpenForms)
    End Sub
End Class
