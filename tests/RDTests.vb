' Drives the real RD form under Xvfb: text goes into tEnc, OK is pressed with PerformClick and the
' boxes are read back. Each test is a Sub; the run ends with "N passed, N failed".
Module RDTests

    ''' <summary>
    ''' One RD instance is shared by every test in the run, so anything a test leaves in the boxes
    ''' or on the form carries into the next one.
    ''' </summary>
    Dim Form As RD
    Dim LastCaption As String

    ' A timer ticks inside MsgBox's own modal loop; it notes the box's caption and closes it.
    Dim WithEvents Closer As New Timer With {.Interval = 100}

    ''' <summary>
    ''' Every open form except RD is taken to be the message box. The timer stops after closing the
    ''' first such form, so it closes only one box per Start.
    ''' </summary>
    Private Sub Closer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Closer.Tick
        For Each f As Form In Application.OpenForms
            If Not f Is Form Then
                LastCaption = f.Text
                Closer.Stop()
                f.Close()
                Exit For
            End If
        Next
    End Sub

    ' Raises a Control event the way Windows Forms does, through its protected On... method.
    Private Sub Raise(ByVal c As Control, ByVal method As String)
        ' The protected On... method is found by name through non-public instance binding and
        ' called with EventArgs.Empty, so the form's real handlers run.
        GetType(Control).GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, New Object() {EventArgs.Empty})
    End Sub

    Private Sub Check(ByVal ok As Boolean, ByVal what As String)
        ' A failure is a thrown exception. Main catches it and prints its message after the test
        ' name.
        If Not ok Then Throw New Exception(what)
    End Sub

    Sub DecodesMixedText()
        Form.tEnc.Text = "x%4A%6a%E9 y"
        Form.bDeCode.PerformClick()
        ' With "x%4A%6a%E9 y", %4A gives J and lower-case %6a gives j, while %E9 gives U+00E9. The
        ' result is six characters long, which the next check expects to be all selected.
        Check(Form.tDec.Text = "xJj" & ChrW(&HE9) & " y", "tDec is """ & Form.tDec.Text & """")
        Check(Form.tDec.SelectionStart = 0 And Form.tDec.SelectionLength = 6, "tDec is not all selected")
    End Sub

    Private Sub CheckError(ByVal encoded As String, ByVal offending As Integer)
        ' The box is preset so the test can show that a rejected input leaves it unchanged.
        Form.tDec.Text = "kept"
        Form.tEnc.Text = encoded
        LastCaption = Nothing
        ' The timer has to start before the click because MsgBox blocks until the box closes, and
        ' the tick runs inside that modal loop.
        Closer.Start()
        Form.bDeCode.PerformClick()
        Check(LastCaption = "At the highlighted position...", "no message for " & encoded)
        Check(Form.tDec.Text = "kept", "tDec changed for " & encoded)
        ' Offsets are zero-based. "ab%4" expects the percent sign at 2, "a%G1" expects G at 2 and
        ' "a%4Z" expects Z at 3.
        Check(Form.tEnc.SelectionStart = offending And Form.tEnc.SelectionLength = 1, "wrong character selected for " & encoded)
    End Sub

    Sub RejectsTooFewDigits()
        CheckError("ab%4", 2)
    End Sub

    Sub RejectsBadFirstDigit()
        CheckError("a%G1", 2)
    End Sub

    Sub RejectsBadSecondDigit()
        CheckError("a%4Z", 3)
    End Sub

    Sub LogoTogglesTopMost()
        Raise(Form.pLogo, "OnClick")
        Check(Form.TopMost, "not on top after one click")
        Raise(Form.pLogo, "OnClick")
        ' Two clicks bring TopMost back to where it started, so later tests see the form as it
        ' was.
        Check(Not Form.TopMost, "still on top after two clicks")
    End Sub

    Sub DoubleClickCopiesEachBox()
        Form.tEnc.Text = "%41 encoded"
        Form.tDec.Text = "A decoded"
        For Each box As TextBox In New TextBox() {Form.tEnc, Form.tDec}
            Raise(box, "OnDoubleClick")
            Check(box.SelectionLength = Len(box.Text), box.Name & " is not all selected")
            Check(Clipboard.GetText() = box.Text, "clipboard holds """ & Clipboard.GetText() & """ after " & box.Name)
        Next
    End Sub

    ''' <summary>
    ''' Windows Forms and Clipboard need a single-threaded apartment.
    ''' </summary>
    <STAThread()> _
    Function Main() As Integer
        Dim passed As Integer, failed As Integer
        Application.EnableVisualStyles()
        Form = New RD
        Form.Show()
        For Each test As Action In New Action() {AddressOf DecodesMixedText, AddressOf RejectsTooFewDigits, AddressOf RejectsBadFirstDigit, _
                AddressOf RejectsBadSecondDigit, AddressOf LogoTogglesTopMost, AddressOf DoubleClickCopiesEachBox}
            Try
                test()
                passed = passed + 1
                Console.WriteLine("PASS " & test.Method.Name)
            Catch ex As Exception
                failed = failed + 1
                Console.WriteLine("FAIL " & test.Method.Name & ": " & ex.Message)
            End Try
        Next
        Console.WriteLine(passed & " passed, " & failed & " failed")
        ' The failure count is the exit code, which is zero only when every test passes.
        Return failed
    End Function
End Module
