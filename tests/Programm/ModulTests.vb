' Rules of the module-level checks (Module1) that the entry forms and the imports rest on.
Imports Kunden_Offline

<TestFixture>
Public Class ModulTests
    Inherits ProgrammTest

    ''' <summary>
    ''' TestLeer only ever sets leer to True and never back to False, so a full box checked later
    ''' leaves it True. A blank-only box counts as empty and turns red. A date mask that holds only
    ''' its separators counts as empty too.
    ''' </summary>
    <Test>
    Public Sub TestLeerMarkiertLeereFelderUndLoeschtDieMarkeNie()
        Tu(Sub()
               Dim leer As Boolean
               Dim voll As New TextBox With {.Text = "Dresden"}, frei As New TextBox With {.Text = " "}
               Dim datum As New MaskedTextBox("00/00/0000") With {.PromptChar = " "c}
               Module1.TestLeer(voll, leer)
               Assert.IsFalse(leer)
               Module1.TestLeer(frei, leer)
               Assert.IsTrue(leer)
               Assert.AreEqual(Color.Red, frei.BackColor)
               Module1.TestLeer(voll, leer)
               Assert.IsTrue(leer)
               leer = False
               Module1.TestLeer(datum, leer)
               Assert.IsTrue(leer, "a date box holding only its separators is empty")
               leer = False
               ' Eight digits fill every place of the "00/00/0000" mask.
               datum.Text = "01012030"
               Module1.TestLeer(datum, leer)
               Assert.IsFalse(leer)
           End Sub)
    End Sub

    ''' <summary>
    ''' Works on a new ADODB record that is never saved: CancelUpdate drops it. TestLeer treats an
    ''' empty string and a Null date as empty. testzahl accepts 0 and "2,5", but marks text and
    ''' DBNull. Like leer, fehl is never reset by the call.
    ''' </summary>
    <Test>
    Public Sub TestLeerUndTestzahlPruefenDatenfelder()
        Tu(Sub()
               Dim r As New ADODB.Recordset
               r.Open("Select * from Auftrag", F.StartMenu.conDb)
               r.AddNew()
               Dim leer As Boolean, fehl As Boolean
               r.Fields("EName").Value = ""
               Module1.TestLeer(r.Fields("EName"), leer)
               Assert.IsTrue(leer)
               leer = False
               r.Fields("EName").Value = "Meier"
               Module1.TestLeer(r.Fields("EName"), leer)
               Module1.TestLeer(r.Fields("EVon"), leer)
               Assert.IsTrue(leer, "a Null date is empty")
               r.Fields("ENachnWert").Value = 0
               r.Fields("Gewicht").Value = "2,5"
               Module1.testzahl(r.Fields("ENachnWert"), fehl)
               Module1.testzahl(r.Fields("Gewicht"), fehl)
               Assert.IsFalse(fehl, "0 and a comma decimal are numbers")
               Module1.testzahl(r.Fields("EName"), fehl)
               Assert.IsTrue(fehl)
               fehl = False
               r.Fields("EZuWert").Value = DBNull.Value
               Module1.testzahl(r.Fields("EZuWert"), fehl)
               Assert.IsTrue(fehl)
               r.CancelUpdate()
               r.Close()
           End Sub)
    End Sub

    ''' <summary>
    ''' ZKTausch turns ";" into "," and line breaks into spaces. ZahlConv reads "1234.5" with a
    ''' point, writes it with a comma and two decimals, and turns text that is not a number into
    ''' "0,00".
    ''' </summary>
    <Test>
    Public Sub ZKTauschUndZahlConvMachenTexteExportUndVergleichsfest()
        Tu(Sub()
               Dim notiz As New RichTextBox With {.Text = "Tor 2; klingeln" & vbLf & "bei Meier"}
               Module1.ZKTausch(notiz)
               Assert.AreEqual("Tor 2, klingeln bei Meier", notiz.Text)
               Dim betrag As New TextBox With {.Text = "1234.5"}
               Module1.ZahlConv(betrag)
               Assert.AreEqual("1234,50", betrag.Text)
               ' CDbl reads "1234,50" as 1234.5 only under a culture whose decimal mark is the
               ' comma.
               Assert.AreEqual(1234.5, CDbl(betrag.Text), "the callers compare the text as a number")
               betrag.Text = "abc"
               Module1.ZahlConv(betrag)
               Assert.AreEqual("0,00", betrag.Text)
           End Sub)
    End Sub

    ''' <summary>
    ''' EPLZSuchen returns 0 when the German postal code exists and belongs to the city, ignoring
    ''' case. It returns more than 0 with a message when the code is unknown or the city does not
    ''' match, and the city box then turns red. Another country is not checked.
    ''' </summary>
    <Test>
    Public Sub EPLZSuchenPrueftDeutschePostleitzahlenGegenPLZ_Orte()
        Dim land As ComboBox = Nothing, plz As TextBox = Nothing, ort As TextBox = Nothing
        Dim ergebnis = Function(p As String, o As String)
                           Return Hole(Function()
                                           plz.Text = p : ort.Text = o
                                           Return Module1.EPLZSuchen(land, plz, ort)
                                       End Function)
                       End Function
        Tu(Sub()
               land = New ComboBox With {.Text = "Deutschland"}
               plz = New TextBox : ort = New TextBox
           End Sub)
        Assert.AreEqual(0, ergebnis("01067", "dresden"))
        ' The "OK" is given before each failing call, because that call shows a message box.
        Antwort("OK")
        Assert.Greater(ergebnis("99999", "Dresden"), 0)
        StringAssert.Contains("99999", LetzteMeldung())
        Antwort("OK")
        Assert.Greater(ergebnis("01067", "Leipzig"), 0)
        StringAssert.Contains("Leipzig", LetzteMeldung())
        Assert.AreEqual(Color.Red, ort.BackColor)
        Tu(Sub() land.Text = "Österreich")
        Assert.AreEqual(0, ergebnis("1010", "Wien"))
    End Sub

    ''' <summary>
    ''' Krypt and EnKrypt with the same key argument are inverse. EnKrypt of Nothing gives an empty
    ''' string. Krypt2 gives text made only of letters, digits and "%", which after unescaping
    ''' decrypts back with that key.
    ''' </summary>
    <Test>
    Public Sub KryptLiefertRegistryUndUrlFesteUmkehrbareTexte()
        Dim geheim = Module1.Krypt("Pässwort;1", "<encryption-key>")
        Assert.AreNotEqual("Pässwort;1", geheim)
        Assert.AreEqual("Pässwort;1", Module1.EnKrypt(geheim, "<encryption-key>"))
        Assert.AreEqual("", Module1.EnKrypt(Nothing, "<encryption-key>"))
        Dim url = Module1.Krypt2(KundenNr)
        StringAssert.IsMatch("^[A-Za-z0-9%]+$", url)
        Assert.AreEqual(KundenNr, Module1.EnKrypt(Uri.UnescapeDataString(url), "<encryption-key>"))
    End Sub
End Class
