''' <summary>
''' Each test shows a FormConvertir and works its boxes as a user does: the box focused, the caret
''' at the end of its text, and the control's own events raised so that the handlers run.
''' </summary>
<TestFixture>
Public Class FormConvertirTests

    Private Form As FormConvertir

    <SetUp>
    Public Sub Ouvrir()
        ' The form reads the decimal separator once, when it is built.
        Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture
        Form = New FormConvertir()
        ' Show creates the window handles, which Focus, DoEvents and the reflected events in the
        ' tests need.
        Form.Show()
    End Sub

    <TearDown>
    Public Sub Fermer()
        Form.Dispose()
    End Sub

    Private Function Controle(ByVal nom As String) As Control
        ' Find searches nested containers too; a name with no match fails here with an index error
        ' rather than a null control.
        Return Form.Controls.Find(nom, True)(0)
    End Function

    ''' <summary>
    ''' OnKeyPress, OnKeyUp and OnScroll are protected: reflection raises the event as the control
    ''' itself does.
    ''' </summary>
    Private Sub Declencher(ByVal c As Control, ByVal methode As String, ByVal e As EventArgs)
        ' GetMethod also finds protected members inherited from the base control; a misspelt
        ' method name fails here with a null reference.
        c.GetType().GetMethod(methode, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, New Object() {e})
    End Sub

    Private Sub Taper(ByVal nom As String, ByVal texte As String)
        Dim b As TextBox = Controle(nom)
        b.Focus()
        ' DoEvents processes the focus messages before the text changes, so any handler that
        ' checks which box has focus sees this one.
        Application.DoEvents()
        b.Text = texte
        ' Typing marks the box as edited; assigning Text does not.
        b.Modified = True
        ' The caret goes where typing would leave it.
        b.SelectionStart = texte.Length
        ' Releasing a key with no key code runs the key-up handler, which recomputes the other
        ' boxes from this one.
        Declencher(b, "OnKeyUp", New KeyEventArgs(Keys.None))
    End Sub

    ''' <summary>Takes pairs: a box's name, then the text it must show.</summary>
    Private Sub Verifier(ByVal ParamArray nomsEtTextes() As String)
        ' Pairs are read two at a time, so an odd count fails on the last name.
        For i As Integer = 0 To nomsEtTextes.Length - 1 Step 2
            ' The box name is the failure message, so a failed check names the box.
            Assert.AreEqual(nomsEtTextes(i + 1), Controle(nomsEtTextes(i)).Text, nomsEtTextes(i))
        Next
    End Sub

    <Test>
    Public Sub LeFormulaireSeConstruitAvecSonImageEtSonIcone()
        Assert.IsNotNull(CType(Controle("PictureBox1"), PictureBox).Image)
        Assert.IsNotNull(Form.Icon)
        Assert.AreEqual("Petit convertisseur", Form.Text)
    End Sub

    <Test>
    Public Sub MasseChaqueBoiteRemplitLesDeuxAutres()
        Taper("Txt_Grammes", "100")
        ' Results show two decimals: 100 g gives 3.53 oz and 0.10 kg.
        Verifier("Txt_Onces", "3.53", "Txt_Kilogrammes", "0.10")
        ' Tab into the ounces box releases the key there: the typed grams stay, not 100.07.
        Dim onces As TextBox = Controle("Txt_Onces")
        onces.Focus()
        Application.DoEvents()
        ' A Tab release must not recompute: converting 3.53 oz back would give 100.07 g in the
        ' grams box.
        Declencher(onces, "OnKeyUp", New KeyEventArgs(Keys.Tab))
        Verifier("Txt_Grammes", "100")
        Taper("Txt_Onces", "2")
        ' Each box drives the other two: 2 oz gives 56.70 g, which rounds to 0.06 kg.
        Verifier("Txt_Grammes", "56.70", "Txt_Kilogrammes", "0.06")
        Taper("Txt_Kilogrammes", "1")
        Verifier("Txt_Onces", "35.27", "Txt_Grammes", "1000.00")
    End Sub

    <Test>
    Public Sub LongueurChaqueBoiteRemplitLesDeuxAutres()
        Taper("Txt_Centimetres", "10")
        Verifier("Txt_Pouces", "3.94", "Txt_Metres", "0.10")
        Taper("Txt_Pouces", "12")
        Verifier("Txt_Centimetres", "30.48", "Txt_Metres", "0.30")
        Taper("Txt_Metres", "2")
        Verifier("Txt_Pouces", "78.74", "Txt_Centimetres", "200.00")
    End Sub

    <Test>
    Public Sub SurfacePoucesCarresEtDmCarresSeRemplissent()
        Taper("Txt_PoucesCarre", "100")
        Verifier("Txt_dmCarre", "6.45")
        Taper("Txt_dmCarre", "10")
        Verifier("Txt_PoucesCarre", "155.00")
    End Sub

    <Test>
    Public Sub GrammagePapierOncesEtGrammesSeRemplissent()
        Taper("Txt_OncesPoucesCarre", "1")
        Verifier("Txt_GrammesDmCarre", "3.05")
        Taper("Txt_GrammesDmCarre", "100")
        Verifier("Txt_OncesPoucesCarre", "32.77")
    End Sub

    <Test>
    Public Sub AllongementQuelQueSoitLeDernierTape()
        Taper("Txt_Surface", "30")
        Taper("Txt_Envergure", "150")
        ' 150 squared over 30 is 750, and 150 squared over 15 is 1500; the expected 7.50 and 15.00
        ' are each that value divided by 100.
        Verifier("Txt_Allongement", "7.50")
        Taper("Txt_Surface", "15")
        Verifier("Txt_Allongement", "15.00")
        Taper("Txt_Envergure", "")
        ' Emptying either input clears the result instead of leaving a stale value.
        Verifier("Txt_Allongement", "")
    End Sub

    <Test>
    Public Sub ChargeAlaireQuelQueSoitLeDernierTape()
        Taper("Txt_Envergure", "150")
        Taper("Txt_Surface", "30")
        Taper("Txt_Masse", "1200")
        ' 1200 over a surface of 30 gives 40.00, and 1200 over 60 gives 20.00 below.
        Verifier("Txt_ChargeAlaire", "40.00", "Txt_Allongement", "7.50")
        Taper("Txt_Surface", "60")
        Verifier("Txt_ChargeAlaire", "20.00")
        Taper("Txt_Surface", "")
        Verifier("Txt_ChargeAlaire", "", "Txt_Allongement", "")
    End Sub

    <Test>
    Public Sub LeFiltreDeTouchesGardeLesChiffresEtLeSeparateur()
        Dim b As Control = Controle("Txt_Grammes")
        For Each paire As String() In {New String() {"5", "5"}, New String() {vbBack, vbBack}, New String() {",", "."},
                                       New String() {".", "."}, New String() {";", "."}, New String() {"?", "."},
                                       New String() {"a", ChrW(0)}}
            Dim e As New KeyPressEventArgs(paire(0))
            Declencher(b, "OnKeyPress", e)
            ' Digits and backspace pass unchanged, the listed punctuation becomes the invariant
            ' separator, and a letter is replaced by the null character, so it is not typed.
            Assert.AreEqual(CChar(paire(1)), e.KeyChar, paire(0))
        Next
    End Sub

    <Test>
    Public Sub UneBoiteIlliblePerdSonDernierSeparateurEtUneBoiteVideEfface()
        Taper("Txt_Grammes", "100")
        Taper("Txt_Grammes", "1.2.")
        ' The trailing separator is dropped, and the other boxes keep the values from 100 because
        ' 1.2. could not be read.
        Verifier("Txt_Grammes", "1.2", "Txt_Onces", "3.53", "Txt_Kilogrammes", "0.10")
        Taper("Txt_Grammes", "")
        Verifier("Txt_Onces", "", "Txt_Kilogrammes", "")
    End Sub

    <Test>
    Public Sub LaTransparenceSuitLeCurseur()
        Dim t As TrackBar = Controle("TrackBar_Transparence")
        t.Value = 55
        Declencher(t, "OnScroll", EventArgs.Empty)
        ' The slider value is read as a percentage: 55 gives an opacity of 0.55.
        Assert.AreEqual(0.55, Form.Opacity, 0.001)
    End Sub

    <Test>
    Public Sub QuitterFermeLeFormulaire()
        CType(Controle("OK_Button"), Button).PerformClick()
        Assert.AreEqual(DialogResult.OK, Form.DialogResult)
        ' Clicking the button sets the dialog result and closes the form. A form shown without
        ' ShowDialog is disposed when it closes.
        Assert.IsTrue(Form.IsDisposed)
    End Sub

End Class
