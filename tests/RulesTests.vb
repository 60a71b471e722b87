''' <summary>
''' Tests clsGlobal's helpers and SortWrapper's comparer directly, with no window open.
''' </summary>
Public Class RulesTests

    <Test> Public Sub RoundingGoesHalfAwayFromZero()
        Assert.AreEqual(1.3, clsGlobal.RoundCommercial(1.25, 1), 0.0000001)
        ' Halves go away from zero, unlike CInt and Math.Round's default, which give 2 for 2.5 and
        ' −2 for −2.5.
        Assert.AreEqual(-3, clsGlobal.RoundCommercial(-2.5, 0))
        Assert.AreEqual(3, clsGlobal.Dbl2Int(2.5))
        Assert.AreEqual(-3, clsGlobal.Dbl2Int(-2.5))
    End Sub

    <Test> Public Sub AnglesAndLogarithm()
        Assert.AreEqual(Math.PI, clsGlobal.GB(180), 0.0000001)
        Assert.AreEqual(180, clsGlobal.BG(Math.PI), 0.0000001)
        Assert.AreEqual(Math.PI / 6, clsGlobal.Asin(0.5), 0.0000001)
        ' 2 lies outside the sine's range of −1 to 1, so there is no angle.
        Assert.IsNaN(clsGlobal.Asin(2))
        Assert.AreEqual(3, clsGlobal.Log10(1000), 0.0000001)
    End Sub

    <Test> Public Sub BinaryDigitsAndBits()
        Assert.AreEqual(5, clsGlobal.Binary2Decimal("101"))
        Assert.AreEqual(0, clsGlobal.Binary2Decimal(""))
        ' An empty string counts as 0, while a character such as x throws.
        Assert.Throws(Of FormatException)(Sub() clsGlobal.Binary2Decimal("1x"))
        Assert.AreEqual("1101", clsGlobal.Decimal2Binary(13))
        ' 5 is 101 in binary: bit 0 is set, bit 1 clear.
        Assert.IsTrue(clsGlobal.TestBit(5, 0))
        Assert.IsFalse(clsGlobal.TestBit(5, 1))
    End Sub

    <Test> Public Sub BreakStringBreaksAtTheFirstSpaceAfterTheWidth()
        ' The first space at or after position 6 follows "zwei", so the break comes there and not
        ' after "eins"; a text without spaces stays whole.
        Assert.AreEqual("eins zwei" & Environment.NewLine & "drei", clsGlobal.BreakString("eins zwei drei", 6))
        Assert.AreEqual("ohneLeerzeichen", clsGlobal.BreakString("ohneLeerzeichen", 3))
        Assert.AreEqual("kurz genug", clsGlobal.BreakString("kurz genug"))
    End Sub

    <Test> Public Sub CheckSummeAddsCharacterCodesModulo256()
        ' "AB" gives 65 + 66 = 131; "zzz" gives 3 · 122 = 366, and 366 − 256 = 110.
        Assert.AreEqual(131, clsGlobal.CheckSumme("AB"))
        Assert.AreEqual(110, clsGlobal.CheckSumme("zzz"))
        Assert.AreEqual(0, clsGlobal.CheckSumme(""))
    End Sub

    <Test> Public Sub FormListKnowsOpenWindowsByExactName()
        clsGlobal.FormularOeffnen("frmTest")
        ' A name opened twice needs two closes; names match case-sensitively, and closing an
        ' unknown name is ignored.
        clsGlobal.FormularOeffnen("frmTest")
        Assert.IsTrue(clsGlobal.FormularOffen("frmTest"))
        Assert.IsFalse(clsGlobal.FormularOffen("FRMTEST"))
        clsGlobal.FormSchliessen("frmTest")
        Assert.IsTrue(clsGlobal.FormularOffen("frmTest"))
        clsGlobal.FormSchliessen("frmTest")
        clsGlobal.FormSchliessen("frmUnbekannt")
        Assert.IsFalse(clsGlobal.FormularOffen("frmTest"))
    End Sub

    <Test> Public Sub SortComparerOrdersBySubitemTextBothWays()
        Dim a As New SortWrapper(New ListViewItem(New String() {"x", "10"}), 1)
        Dim b As New SortWrapper(New ListViewItem(New String() {"y", "9"}), 1)
        ' Subitem 1 is compared as text, so "10" comes before "9" in ascending order (True) and
        ' after it in descending order.
        Assert.Less(New SortWrapper.SortComparer(True).Compare(a, b), 0)
        Assert.Greater(New SortWrapper.SortComparer(False).Compare(a, b), 0)
        Assert.AreEqual(0, New SortWrapper.SortComparer(True).Compare(a, a))
    End Sub

End Class
