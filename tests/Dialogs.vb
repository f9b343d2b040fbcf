''' <summary>
''' Answers the modal dialogs (MsgBox, InputBox, print dialog) that a click opens, as a user
''' would, and records each one's caption and message. A System.Windows.Forms.Timer keeps
''' ticking inside their modal loops.
''' </summary>
Public Class Dialogs
    Implements IDisposable

    ''' <summary>"caption: message" of each dialog, in the order they opened.</summary>
    Public ReadOnly Seen As New List(Of String)
    Private ReadOnly answers As Queue(Of String)
    Private WithEvents tmrAnswer As New Timer With {.Interval = 50}

    ''' <summary>
    ''' Each answer is typed into the next InputBox, or names the button to click on the next
    ''' message box; with none left, or no such button, the default button is clicked.
    ''' </summary>
    Public Sub New(ByVal ParamArray answers() As String)
        Me.answers = New Queue(Of String)(answers)
        tmrAnswer.Start()
    End Sub

    Private Sub tmrAnswer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrAnswer.Tick
        Dim frmDialog As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal)
        If frmDialog Is Nothing Then Return
        Dim strAnswer As String = If(answers.Count > 0, answers.Dequeue(), Nothing)
        Dim fldText = frmDialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim strMessage As String = If(fldText IsNot Nothing, CStr(fldText.GetValue(frmDialog)),
            String.Join(" ", frmDialog.Controls.OfType(Of Label)().Select(Function(l) l.Text)))
        Seen.Add(frmDialog.Text & ": " & strMessage)
        Dim txtInput As TextBox = frmDialog.Controls.OfType(Of TextBox)().FirstOrDefault()
        Dim btnAnswer As Button = frmDialog.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text = strAnswer)
        If txtInput IsNot Nothing AndAlso strAnswer IsNot Nothing Then txtInput.Text = strAnswer
        If btnAnswer IsNot Nothing Then btnAnswer.PerformClick() Else frmDialog.AcceptButton.PerformClick()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        tmrAnswer.Dispose()
    End Sub
End Class

''' <summary>What a user does beside answering dialogs, and how a shown result is read.</summary>
Public Module UserActions

    ''' <summary>Clicks the button and answers, in turn, the dialogs the click opens; returns what they said.</summary>
    Public Function ClickAnswering(ByVal btn As Button, ByVal ParamArray answers() As String) As List(Of String)
        Using dlg As New Dialogs(answers)
            btn.PerformClick()
            Return dlg.Seen
        End Using
    End Function

    ''' <summary>A Label has no PerformClick; this raises its Click as a mouse click does.</summary>
    Public Sub ClickLabel(ByVal lbl As Label)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(lbl, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>The box shows the value rounded to 2 decimals; the expected value is unrounded.</summary>
    Public Sub AssertShown(ByVal dblExpected As Double, ByVal txt As TextBox)
        Assert.InRange(Val(txt.Text), dblExpected - 0.01, dblExpected + 0.01)
    End Sub

    Public Sub AssertShown(ByVal dblExpected() As Double, ByVal txtShown() As TextBox)
        For intBox = 0 To txtShown.Length - 1
            AssertShown(dblExpected(intBox), txtShown(intBox))
        Next
    End Sub

    ''' <summary>Lets the form's clock tick, reads the time it shows, then clicks Close.</summary>
    Public Sub AssertClockTicksAndCloseCloses(ByVal frm As Form, ByVal lblTime As Label, ByVal btnClose As Button)
        Dim dteStop = Now.AddSeconds(1.5)
        Do While Now < dteStop
            Application.DoEvents()
        Loop
        Assert.InRange(Date.Parse(lblTime.Text), Now.AddSeconds(-3), Now)
        btnClose.PerformClick()
        Assert.True(frm.IsDisposed)
    End Sub

    ''' <summary>
    ''' Clicks Print and cancels the print dialog: nothing is printed. Clicks it again, accepts the
    ''' dialog with the default printer (cups-pdf, from the README's install step), and waits for
    ''' the new PDF in ~/PDF.
    ''' </summary>
    Public Sub AssertPrintsPdf(ByVal btnPrint As Button, ByVal docPrint As Printing.PrintDocument)
        Dim intStarted = 0
        AddHandler docPrint.BeginPrint, Sub() intStarted += 1
        ClickAnswering(btnPrint, "Cancel")
        Assert.Equal(0, intStarted)
        Dim strFolder = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        IO.Directory.CreateDirectory(strFolder)
        Dim intBefore = IO.Directory.GetFiles(strFolder, "*.pdf").Length
        Application.DoEvents()
        Assert.StartsWith("Print: ", ClickAnswering(btnPrint).Single())
        Dim dteStop = Now.AddSeconds(60)
        Do While IO.Directory.GetFiles(strFolder, "*.pdf").Length = intBefore And Now < dteStop
            Threading.Thread.Sleep(250)
        Loop
        Assert.Equal(intBefore + 1, IO.Directory.GetFiles(strFolder, "*.pdf").Length)
    End Sub
End Module
