<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Works the real Lufterhitzer form as a user would: sets a box's Text, cbTyp's text or the list's
''' SelectedIndex, clicks buttons, and reads the rows, header, tender text and visible controls.
''' </summary>
Public Class LufterhitzerTests
	Implements IDisposable

	Private Form As GalriVex.Lufterhitzer

	' Shows the form under the given culture, so that its Load fills the tables and runs the first search.
	Private Sub Starten(Optional ByVal Kultur As String = "de-DE")
		Thread.CurrentThread.CurrentCulture = New CultureInfo(Kultur)
		Form = New GalriVex.Lufterhitzer()
		Form.Show()
		Application.DoEvents()
	End Sub

	Private Function Ctl(ByVal Name As String) As Object
		Return Form.Controls.Find(Name, True)(0)
	End Function

	Private Function Zeilen() As String()
		Return DirectCast(Ctl("ErgebnisTabelle"), ListBox).Items.Cast(Of String).ToArray()
	End Function

	' The size of each row, the part before "/" in its second column.
	Private Function Groessen() As String()
		Return Zeilen().Select(Function(z) z.Split(Chr(9))(1).Split("/"c)(0)).ToArray()
	End Function

	Public Sub Dispose() Implements IDisposable.Dispose
		Form.Dispose()
	End Sub

	<Theory>
	<InlineData("de-DE", "FENTARIO Lufterhitzer", "Vorgaben", "Rechteckiger PWW-Lufterhitzer")>
	<InlineData("en-US", "FENTARIO Air Reheater", "Input", "Rectangular reheat coil")>
	<InlineData("fr-FR", "FENTARIO Batterie De Chauffage", "Entrée de données", "Batterie rectangulaire")>
	Public Sub Start_ListsAllSeriesAndShowsFirstTenderTextInCultureLanguage(ByVal Kultur As String, ByVal Titel As String, ByVal Vorgaben As String, ByVal Text As String)
		Starten(Kultur)
		Assert.Equal(Titel, Form.Text)
		Assert.Equal(Vorgaben, Ctl("grpVorgaben").Text)
		Assert.Equal(0, Ctl("ErgebnisTabelle").SelectedIndex)
		Assert.StartsWith("WT" & Chr(9) & "160/308x152", Zeilen()(0))
		Assert.StartsWith(Text, Ctl("txtErgebnisBeschreibung").Text)
		Assert.Contains("160", Ctl("txtErgebnisBeschreibung").Text)
		' Under Alle every series is listed, and TVJ rows carry Breite x Hoehe.
		For Each Typ In {"WL", "EL"}
			Assert.Contains(Zeilen(), Function(z) z.StartsWith(Typ))
		Next
		Assert.Contains(Zeilen(), Function(z) z.StartsWith("WT" & Chr(9) & "300x200/300x200"))
	End Sub

	<Theory>
	<InlineData("WT(TVJ/TVT/EN)", "^WT\t\d+x\d+/-------", "pbWT", "H2O kg/h")>
	<InlineData("WT(TVZ)", "^WT\t\d+/\d+x\d+ ", "pbWT", "H2O kg/h")>
	<InlineData("WL", "^WL\t\d+/-------", "pbWL", "H2O kg/h")>
	<InlineData("EL", "^EL\t\d+/-------", "pbEL", "VAC      ph.")>
	Public Sub Series_ListsOnlyThatSeriesWithItsHeaderAndPicture(ByVal Typ As String, ByVal Muster As String, ByVal Bild As String, ByVal Kopf As String)
		Starten()
		Ctl("cbTyp").Text = Typ
		Assert.NotEmpty(Zeilen())
		Assert.All(Zeilen(), Sub(z) Assert.Matches(Muster, z))
		Assert.Contains(Kopf, Ctl("lblErgebnisTitel").Text)
		For Each p In {"pbWT", "pbWL", "pbEL"}
			Assert.Equal(p = Bild, Ctl(p).Visible)
		Next
	End Sub

	<Theory>
	<InlineData("txtVolumenstrom", "2000")>
	<InlineData("txtVorgabenDruckverlust", "50")>
	<InlineData("txtTempLuftEin", "5")>
	<InlineData("txtTempLuftAus", "30")>
	<InlineData("txtTempWasserEin", "70")>
	<InlineData("txtTempWasserAus", "35")>
	Public Sub Input_ChangeRerunsSearch(ByVal Feld As String, ByVal Wert As String)
		Starten()
		Dim Vorher = Zeilen()
		Ctl(Feld).Text = Wert
		Assert.NotEmpty(Zeilen())
		Assert.NotEqual(Vorher, Zeilen())
	End Sub

	<Fact>
	Public Sub Capacity_HidesAirOutletAndComputesRowsFromKw()
		Starten()
		Ctl("txtVorgabenLeistung").Text = "3"
		Assert.False(Ctl("txtTempLuftAus").Visible)
		' 3 kW at 1000 m³/h is a 9 K rise: 10 to 19 °C, 130.8 kg/h of water at 60/40.
		Assert.Equal("WT" & Chr(9) & "200/458x203         " & Chr(9) & "3" & Chr(9) & "130,8" & Chr(9) & "0,17" & Chr(9) & "50" & Chr(9) & "19", Zeilen()(1))
		Assert.All(Zeilen().Where(Function(z) Not z.StartsWith("EL")), Sub(z) Assert.Equal({"3", "19"}, {z.Split(Chr(9))(2), z.Split(Chr(9))(6)}))
	End Sub

	<Fact>
	Public Sub Capacity_ReadsDecimalCommaUnderEnglishCulture()
		Starten("en-US")
		' 2,5 kW at 1000 m³/h is a 7.5 K rise, not 25 kW with the comma read as a group separator.
		Ctl("txtVorgabenLeistung").Text = "2,5"
		Assert.Equal({"2.5", "17.5"}, {Zeilen()(1).Split(Chr(9))(2), Zeilen()(1).Split(Chr(9))(6)})
	End Sub

	<Fact>
	Public Sub Capacity_LoneCommaReadsAsZero()
		Starten()
		Dim Vorher = Zeilen()
		Ctl("txtVorgabenLeistung").Text = ","
		Assert.True(Ctl("txtTempLuftAus").Visible)
		Assert.Equal(Vorher, Zeilen())
	End Sub

	<Fact>
	Public Sub Electric_CapsRiseAt24KAndFiltersByKw()
		Starten()
		Ctl("cbTyp").Text = "EL"
		Ctl("txtVolumenstrom").Text = "200"
		Assert.Equal({"125", "160", "200"}, Groessen())
		' EL 200 gives 2.1 kW, a 31.5 K rise at 200 m³/h: capped to 24 K, 10 to 34 °C, with 1.6 kW.
		Assert.Matches("^EL\t200/-------\s*\t1,6\t230\t1\t\d+\t34$", Zeilen()(2))
		Ctl("txtVorgabenLeistung").Text = "1"
		Assert.Equal({"160", "200"}, Groessen())
	End Sub

	<Fact>
	Public Sub Selection_WritesTenderTextAndSurvivesRerun()
		Starten()
		Dim Liste = DirectCast(Ctl("ErgebnisTabelle"), ListBox)
		Liste.SelectedIndex = Array.FindIndex(Zeilen(), Function(z) z.StartsWith("WL" & Chr(9) & "315/"))
		Assert.StartsWith("Runder PWW-Lufterhitzer", Ctl("txtErgebnisBeschreibung").Text)
		Assert.DoesNotContain("Fläche", Ctl("txtErgebnisBeschreibung").Text)
		Assert.True(Ctl("pbWL").Visible)
		Ctl("txtVolumenstrom").Text = "1200"
		Assert.StartsWith("WL" & Chr(9) & "315/", Liste.SelectedItem)
		Assert.Contains("(1200 m³/h)", Ctl("txtErgebnisBeschreibung").Text)
		Liste.SelectedIndex = Array.FindIndex(Zeilen(), Function(z) z.StartsWith("WT" & Chr(9) & "300x300/"))
		Assert.Contains("Serien TVJ, TVT und EN", Ctl("txtErgebnisBeschreibung").Text)
		Assert.Contains("Fläche : 300x300 mm", Ctl("txtErgebnisBeschreibung").Text)
		Liste.SelectedIndex = Array.FindIndex(Zeilen(), Function(z) z.StartsWith("EL" & Chr(9) & "315/"))
		Assert.StartsWith("Runder Elektro-Lufterhitzer", Ctl("txtErgebnisBeschreibung").Text)
		Assert.Contains("(400 V AC/ 3ph., Luft 10/", Ctl("txtErgebnisBeschreibung").Text)
		Assert.True(Ctl("pbEL").Visible)
	End Sub

	<Fact>
	Public Sub Copy_PutsTenderTextOnClipboard()
		Starten()
		Ctl("bKopieren").PerformClick()
		Assert.Equal(Ctl("txtErgebnisBeschreibung").Text, Clipboard.GetText())
	End Sub

	<Theory>
	<InlineData("txtVolumenstrom", "")>
	<InlineData("txtVolumenstrom", ",,")>
	<InlineData("txtTempWasserEin", "30")>
	<InlineData("txtTempLuftEin", "25")>
	<InlineData("txtTempLuftAus", "45")>
	Public Sub Input_EmptyOrInconsistentListsNoRows(ByVal Feld As String, ByVal Wert As String)
		Starten()
		Ctl(Feld).Text = Wert
		Assert.Empty(Zeilen())
		Assert.Equal("", Ctl("txtErgebnisBeschreibung").Text)
	End Sub

	<Fact>
	Public Sub Input_WrongCharacterShowsMessageAndKeepsRows()
		Starten()
		Dim Vorher = Zeilen()
		Dim Meldung As Form = Nothing
		Dim Uhr As New Windows.Forms.Timer With {.Interval = 300}
		AddHandler Uhr.Tick, Sub()
								 Meldung = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f IsNot Form)
								 If Meldung IsNot Nothing Then Uhr.Stop() : Meldung.Close()
							 End Sub
		Uhr.Start()
		Ctl("txtVolumenstrom").Text = "1000."
		Uhr.Dispose()
		Assert.NotNull(Meldung)
		Assert.Equal(Vorher, Zeilen())
		' The rejected character is taken out of the box, so a later search reads 1000 m³/h.
		Assert.Equal("1000", Ctl("txtVolumenstrom").Text)
		Ctl("txtVorgabenDruckverlust").Text = "160"
		Assert.NotEmpty(Zeilen())
		Assert.DoesNotContain(Zeilen(), Function(z) z.StartsWith("WT" & Chr(9) & "160/"))
	End Sub

	<Fact>
	Public Sub Search_KeepsAirVelocityWindowAndPressureLimit()
		Starten()
		Ctl("cbTyp").Text = "WT(TVZ)"
		' TVZ 125 would see 9.2 m/s, over the 6 m/s limit.
		Assert.Equal({"160", "200", "250", "315", "400"}, Groessen())
		' TVZ 160 loses 161 Pa.
		Ctl("txtVorgabenDruckverlust").Text = "100"
		Assert.Equal({"200", "250", "315", "400"}, Groessen())
		' At 100 m³/h, TVZ 200 sees 0.3 m/s, under 0.45 m/s.
		Ctl("txtVolumenstrom").Text = "100"
		Assert.Equal({"125", "160"}, Groessen())
		' Round coils need 1.5 m/s: WL 160 sees 1.38 m/s.
		Ctl("cbTyp").Text = "WL"
		Assert.Equal({"100", "125"}, Groessen())
	End Sub

	<Fact>
	Public Sub Tvj_ListsLargestSize()
		Starten()
		Ctl("cbTyp").Text = "WT(TVJ/TVT/EN)"
		' Each size is listed once, 900x300 among them.
		Assert.Equal(Groessen().Distinct(), Groessen())
		Assert.Contains("900x300", Groessen())
		Ctl("txtVolumenstrom").Text = "15000"
		Ctl("txtVorgabenLeistung").Text = "3"
		Assert.Equal({"1000x800", "1000x1000"}, Groessen())
	End Sub
End Class
