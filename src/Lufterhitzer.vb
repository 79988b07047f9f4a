''' <summary>
''' Sizes hot-water and electric duct reheaters for a requested air flow, air pressure-drop limit,
''' capacity and temperatures, and lists every catalogue size that meets them. Load builds a
''' three-language text table and four hard-coded catalogue arrays, labels the controls in the
''' culture's language, then runs Suchen once. Each edit of an input box or of the type box goes
''' through Textaenderung. It filters the typed characters and, when the joined inputs differ from
''' the snapshot kept in lblReferenz, clears the list, resets Gefunden and calls Suchen again.
''' Suchen stores matches through GeraetSammeln as semicolon-separated strings in Ergebnisliste; the
''' list rows and the selection handler split those strings again to show a row and a multi-line
''' description that can be copied.
''' </summary>
Public Class Lufterhitzer
	''' <summary>
	''' One water-coil size. Breite and Hoehe are in mm, since Flaeche is built as Breite/1000 ×
	''' Hoehe/1000 in m². Round WL sizes keep both at 0 and take their area from Groesse as a
	''' diameter. C_Wasser is used differently per family: the WT loops multiply it by the water
	''' flow raised to a fixed power and ignore C_Wasser_Exponent, while the WL loop divides the
	''' flow raised to C_Wasser_Exponent by it.
	''' </summary>
	Structure Geraetedaten
		Dim Typ As String
		Dim Groesse As String
		Dim Breite As Short
		Dim Hoehe As Short
		Dim Flaeche As Single
		Dim C_Luft As Single
		Dim C_Luft_Exponent As Single
		Dim C_Wasser As Single
		Dim C_Wasser_Exponent As Single
	End Structure
	''' <summary>
	''' One electric-heater size. Leistung is used directly as kW when Suchen works out the air
	''' temperature rise. Spannung and Phasen go into the result columns that hold water flow and
	''' water loss for coils. C_Luft and C_Luft_Exponent feed the same air-loss formula as for the
	''' coils.
	''' </summary>
	Structure EL_Daten
		Dim Typ As String
		Dim Groesse As String
		Dim Flaeche As Single
		Dim Leistung As Single
		Dim Spannung As Short
		Dim Phasen As Short
		Dim C_Luft As Single
		Dim C_Luft_Exponent As Single
		Shared ReadOnly v_min As Single = 2
	End Structure
	''' <summary>
	''' Holds one record per found size, "Typ;Groesse;dimensions;kW;water or VAC;kPa or
	''' phases;Pa;outlet °C", written from index 0 upward. Readers go only to Gefunden - 1, so
	''' records left over from an earlier, longer search are never shown.
	''' </summary>
	Dim Ergebnisliste(55) As String
	''' <summary>
	''' Count of valid records and the index the next GeraetSammeln call writes to. It must be 0
	''' before each Suchen call; Textaenderung resets it, and Load relies on its starting value.
	''' </summary>
	Dim Gefunden As Short
	''' <summary>
	''' Load fills indexes 0 to 5, and the search loop ends at UBound - 1 = 5, so index 6 is neither
	''' filled nor read.
	''' </summary>
	Dim WT_TVZ(6) As Geraetedaten
	''' <summary>
	''' Load fills all 41 slots, 0 to 40, and the search loop runs to UBound, so each one is read.
	''' </summary>
	Dim WT_TVJ(40) As Geraetedaten
	''' <summary>
	''' Indexes 0 to 6 are filled, and the loop to UBound - 1 = 6 reads exactly these.
	''' </summary>
	Dim WL(7) As Geraetedaten
	''' <summary>
	''' Filled and read like WL: indexes 0 to 6 through a loop to UBound - 1.
	''' </summary>
	Dim EL(7) As EL_Daten
	''' <summary>
	''' Rows 0, 1, 2 and 20 hold product descriptions that the selection handler picks for TVZ, TVJ,
	''' WL and EL rows. Rows 3 to 19 hold labels and the input error message. The column is the
	''' language: 0 German, 1 English, 2 French.
	''' </summary>
	Dim Sprache(20, 2) As String
	Dim Sprachspalte As Short
	''' <summary>
	''' The first ten characters of the row that was selected before a recomputation. They are used
	''' to select the same size again in the new list.
	''' </summary>
	Dim VorText As String
	''' <summary>
	''' The order of steps matters here. The language column is fixed first because the header
	''' padding uses label lengths. The catalogue arrays are filled before Suchen reads them. The
	''' snapshot in lblReferenz is taken after the search, so the first edit compares against the
	''' values used at load.
	''' </summary>
	Private Sub Lufterhitzer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' The culture name is searched as a whole. "de-CH" becomes "DE-CH" and picks German,
		' "fr-BE" picks French, and "en-US" or "it-IT" fall through to English. German is tested
		' first.
		If System.Globalization.CultureInfo.CurrentCulture.Name.ToUpper.IndexOf("DE") > -1 Then ' Deutsch
			Sprachspalte = 0
		ElseIf System.Globalization.CultureInfo.CurrentCulture.Name.ToUpper.IndexOf("FR") > -1 Then ' Französisch
			Sprachspalte = 2
		Else ' Englisch
			Sprachspalte = 1
		End If
		' Product descriptions per language. Rows 0, 1, 2 and 20 are placed into
		' txtErgebnisBeschreibung when a result row is selected.
		Sprache(0, 0) = "Rechteckiger PWW-Lufterhitzer zur Nacherwärmung des Luftstromes, beidseitig mit jeweils 4 Flansch-Eckbohrungen, zum Einbau in rechteckige Luftleitungen, passend zu den FENTARIO Volumenstrom-Regelgeräten Serie TVZ. Rahmen aus verzinktem Stahlblech, Kupferrohre und Aluminium-Lamellen."
		Sprache(0, 1) = "Rectangular reheat coil for reheating air flow, both ends with flanges and 4 corner drillings, for installation into rectangular ducts, to match FENTARIO air terminal units type TVZ. Frame in galvanized sheet steel, copper tubes and aluminium fins."
		Sprache(0, 2) = "Batterie rectangulaire de chauffage, avec brides des deux côtés, percées aux 4 coins, pour un montage sur gaines rectangulaires, appropriée aux boîtes FENTARIO, type TVZ. Cadre en tôle d’acier galvanisé, tubes en cuivre et ailettes en aluminium."
		Sprache(1, 0) = "Rechteckiger PWW-Lufterhitzer zur Nacherwärmung des Luftstromes, beidseitig mit jeweils 4 Flansch-Eckbohrungen, zum Einbau in rechteckige Luftleitungen, passend zu den FENTARIO Volumenstrom-Regelgeräten Serien TVJ, TVT und EN. Rahmen aus verzinktem Stahlblech, Kupferrohre und Aluminium-Lamellen."
		Sprache(1, 1) = "Rectangular reheat coil for reheating air flow, both ends with flanges and 4 corner drillings, for installation into rectangular ducts, to match FENTARIO air terminal units type TVJ, TVT and EN. Frame in galvanized sheet steel, copper tubes and aluminium fins."
		Sprache(1, 2) = "Batterie rectangulaire de chauffage, avec brides des deux côtés, percées aux 4 coins, pour un montage sur gaines rec-tangulaires, appropriée aux régulateurs FENTARIO, type TVJ, TVT et EN. Cadre en tôle d’acier galvanisé, tubes en cuivre et ailettes en aluminium."
		Sprache(2, 0) = "Runder PWW-Lufterhitzer zur Nacherwärmung des Luftstromes, beidseitig mit gleichem Anschlussdurchmesser und Lippendichtung, zum Einbau in runde Luftleitungen, passend zu den FENTARIO Volumenstrom-Regelgeräten Serien TVR und RN. Rahmen aus verzinktem Stahlblech, mit Revisionsdeckel, Kupferrohre und Aluminium-Lamellen."
		Sprache(2, 1) = "Circular reheat coil for reheating air flow, both ends same size with groove for lip seal, suitable for circular connecting ducts, to match FENTARIO air terminal units type TVR and RN. Casing in galvanized sheet steel, with inspection cover, copper tubes and aluminium fins."
		Sprache(2, 2) = "Batterie circulaire de chauffage, même diamètre des deux côtés, avec gorge pour joint à lèvres, appropriée aux gaines circulaires et aux régulateurs FENTARIO, type TVR et RN. Caisson en tôle d’acier galvanisé, avec trappe de visite, tubes en cui-vre et ailettes en aluminium."
		Sprache(20, 0) = "Runder Elektro-Lufterhitzer zur Nacherwärmung des Luftstromes, beidseitig mit gleichem Anschlussdurchmesser und Lippendichtung, zum Einbau in runde Luftleitungen, passend zu den FENTARIO Volumenstrom-Regelgeräten Serien TVR und RN. Rahmen aus verzinktem Stahlblech, Heizelement aus Edelstahl. Einschließlich automatischem und manuellem Überhitzungsschutz."
		Sprache(20, 1) = "Circular electric air heater for reheating air flow, both ends same size with groove for lip seal, suitable for circular connecting ducts, to match FENTARIO air terminal units type TVR and RN. Casing in galvanized sheet steel, stainless steel heating elements. Including overheating protection with manual or auto reset."
		Sprache(20, 2) = "Batterie circulaire de chauffage, même diamètre des deux côtés, avec gorge pour joint à lèvres, appropriée aux gaines circulaires et aux régulateurs FENTARIO, type TVR et RN. Caisson en tôle d’acier galvanisé, éléments chauffants en acier inoxydable. Protection de surchauffe avec réarmement manuel ou automatique."

		Sprache(3, 0) = "Fabrikat"
		Sprache(3, 1) = "Make"
		Sprache(3, 2) = "faire"

		Sprache(4, 0) = "Serie "
		Sprache(4, 1) = "Series"
		Sprache(4, 2) = "Série"

		Sprache(5, 0) = "Größe"
		Sprache(5, 1) = "Size"
		Sprache(5, 2) = "Taille"

		Sprache(6, 0) = "Fläche "
		Sprache(6, 1) = "Area"
		Sprache(6, 2) = "Section"

		Sprache(7, 0) = "Leistung"
		Sprache(7, 1) = "Capacity"
		Sprache(7, 2) = "Capacité"

		Sprache(8, 0) = "Massenstrom"
		Sprache(8, 1) = "Mass flow"
		Sprache(8, 2) = "Débit mass."

		Sprache(9, 0) = "Druckverlust"
		Sprache(9, 1) = "Press. loss"
		Sprache(9, 2) = "Press. Drop"

		Sprache(10, 0) = "PWW  "
		Sprache(10, 1) = "Water"
		Sprache(10, 2) = "Eau"

		Sprache(11, 0) = "Luft"
		Sprache(11, 1) = "Air"
		Sprache(11, 2) = "Air"

		Sprache(12, 0) = "Eintritt"
		Sprache(12, 1) = "Entrance"
		Sprache(12, 2) = "Entrée"

		Sprache(13, 0) = "Austritt"
		Sprache(13, 1) = "Exit"
		Sprache(13, 2) = "Sortie"

		Sprache(14, 0) = "Volumenstrom"
		Sprache(14, 1) = "Volume flow"
		Sprache(14, 2) = "Débit air"

		Sprache(15, 0) = "Temperatur "
		Sprache(15, 1) = "Temperature"
		Sprache(15, 2) = "Température"

		Sprache(16, 0) = "Ergebnis"
		Sprache(16, 1) = "Result"
		Sprache(16, 2) = "résulter"

		Sprache(17, 0) = "Falsches Zeichen! Es sind nur Zahlen erlaubt!"
		Sprache(17, 1) = "Wrong character! Only number allowed!"
		Sprache(17, 2) = "Caractère erroné! Ils sont autorisés uniquement des nombres!"

		Sprache(18, 0) = "Lufterhitzer"
		Sprache(18, 1) = "Air Reheater" 'English'
		Sprache(18, 2) = "Batterie De Chauffage" 'Français'

		Sprache(19, 0) = "Vorgaben"
		Sprache(19, 1) = "Input"
		Sprache(19, 2) = "Entrée de données"

		' The window title and group and label captions come from the table, using the column
		' chosen above.
		grpVorgaben.Text = Sprache(19, Sprachspalte)

		Me.Text = "FENTARIO " & Sprache(18, Sprachspalte)
		lblTempLuftAus.Text = Sprache(13, Sprachspalte) & "(ta)"
		lblTempWasserEin.Text = Sprache(12, Sprachspalte) & "(tv)"
		lblTempWasserAus.Text = Sprache(13, Sprachspalte) & "(tr)"
		lblTempLuftEin.Text = Sprache(12, Sprachspalte) & "(te)"

		lblTyp.Text = Sprache(4, Sprachspalte)
		lblVolumentrom.Text = Sprache(14, Sprachspalte)
		lblVorgabenDruckverlust.Text = Sprache(9, Sprachspalte)
		lblLeistung.Text = Sprache(7, Sprachspalte)
		grpTemp.Text = Sprache(15, Sprachspalte) & "(°C)"
		grpErgebnis.Text = Sprache(16, Sprachspalte)
		grpTempLuft.Text = Sprache(11, Sprachspalte)


		grpTempWasser.Text = Sprache(10, Sprachspalte)
		' Pads the series label to the width of "Typ     " (8). English "Series" (6) gets
		' Space(2). Space throws on a negative count, so a label longer than the template must not
		' be added.
		lblErgebnisTitel.Text = Sprache(4, Sprachspalte) & Space("Typ     ".Length - Sprache(4, Sprachspalte).Length)
		' Pads "Size/Area" to the 23-character template: in English 23 - 4 - 4 - 1 for the slash =
		' 14 spaces. German "Größe" and "Fläche " give 23 - 5 - 7 - 1 = 10.
		lblErgebnisTitel.Text = lblErgebnisTitel.Text & Sprache(5, Sprachspalte) & "/" & Sprache(6, Sprachspalte) & Space("Größe/Fläche           ".Length - Sprache(5, Sprachspalte).Length - Sprache(6, Sprachspalte).Length - 1) & "Qt kW   H2O kg/h kPa "
		' Pads the air label to the width of "Luft " (5). English "Air" gets 2 spaces before the
		' Pa and outlet-temperature titles.
		lblErgebnisTitel.Text = lblErgebnisTitel.Text & Sprache(11, Sprachspalte) & Space("Luft ".Length - Sprache(11, Sprachspalte).Length) & " Pa  ta °C"

		WT_TVZ(0).Typ = "WT"
		WT_TVZ(0).Groesse = "125"
		WT_TVZ(0).Breite = 198
		WT_TVZ(0).Hoehe = 152
		' Gives area in m²: 198/1000 × 152/1000 = 0.030096. At 500 m³/h Suchen gets
		' 500/3600/0.030096 ≈ 4.62 m/s for this size.
		WT_TVZ(0).Flaeche = WT_TVZ(0).Breite / 1000 * WT_TVZ(0).Hoehe / 1000
		' In Suchen the air loss is v^1.7 × 13 × 0.6. At 4.62 m/s that gives 13.5 × 7.8 ≈ 105 Pa,
		' so this size is listed only if the pressure target is at least that.
		WT_TVZ(0).C_Luft = 13
		WT_TVZ(0).C_Wasser = 26.3
		WT_TVZ(0).C_Luft_Exponent = 1.7
		WT_TVZ(0).C_Wasser_Exponent = 1

		WT_TVZ(1).Typ = "WT"
		WT_TVZ(1).Groesse = "160"
		WT_TVZ(1).Breite = 308
		WT_TVZ(1).Hoehe = 152
		WT_TVZ(1).Flaeche = WT_TVZ(1).Breite / 1000 * WT_TVZ(1).Hoehe / 1000
		WT_TVZ(1).C_Luft = 13
		WT_TVZ(1).C_Wasser = 6.5
		WT_TVZ(1).C_Luft_Exponent = 1.7
		WT_TVZ(1).C_Wasser_Exponent = 1

		WT_TVZ(2).Typ = "WT"
		WT_TVZ(2).Groesse = "200"
		WT_TVZ(2).Breite = 458
		WT_TVZ(2).Hoehe = 203
		WT_TVZ(2).Flaeche = WT_TVZ(2).Breite / 1000 * WT_TVZ(2).Hoehe / 1000
		WT_TVZ(2).C_Luft = 13
		WT_TVZ(2).C_Wasser = 1.71
		WT_TVZ(2).C_Luft_Exponent = 1.7
		WT_TVZ(2).C_Wasser_Exponent = 1

		WT_TVZ(3).Typ = "WT"
		WT_TVZ(3).Groesse = "250"
		WT_TVZ(3).Breite = 598
		WT_TVZ(3).Hoehe = 203
		WT_TVZ(3).Flaeche = WT_TVZ(3).Breite / 1000 * WT_TVZ(3).Hoehe / 1000
		WT_TVZ(3).C_Luft = 13
		WT_TVZ(3).C_Wasser = 1.91
		WT_TVZ(3).C_Luft_Exponent = 1.7
		WT_TVZ(3).C_Wasser_Exponent = 1

		WT_TVZ(4).Typ = "WT"
		WT_TVZ(4).Groesse = "315"
		WT_TVZ(4).Breite = 798
		WT_TVZ(4).Hoehe = 254
		WT_TVZ(4).Flaeche = WT_TVZ(4).Breite / 1000 * WT_TVZ(4).Hoehe / 1000
		WT_TVZ(4).C_Luft = 13
		WT_TVZ(4).C_Wasser = 1.48
		WT_TVZ(4).C_Luft_Exponent = 1.7
		WT_TVZ(4).C_Wasser_Exponent = 1

		WT_TVZ(5).Typ = "WT"
		WT_TVZ(5).Groesse = "400"
		WT_TVZ(5).Breite = 898
		WT_TVZ(5).Hoehe = 356
		WT_TVZ(5).Flaeche = WT_TVZ(5).Breite / 1000 * WT_TVZ(5).Hoehe / 1000
		WT_TVZ(5).C_Luft = 13
		WT_TVZ(5).C_Wasser = 0.83
		WT_TVZ(5).C_Luft_Exponent = 1.7
		WT_TVZ(5).C_Wasser_Exponent = 1

		WL(0).Typ = "WL"
		WL(0).Groesse = "100"
		WL(0).Breite = 0
		WL(0).Hoehe = 0
		' The area of a circle with Groesse taken as a diameter in mm: 0.1² × π/4 = 0.007854 m².
		' CShort needs Groesse to be a plain number for round types, unlike the "BxH" strings of
		' WT_TVJ.
		WL(0).Flaeche = (CShort(WL(0).Groesse) / 1000) ^ 2 * Math.PI / 4
		WL(0).C_Luft = 5.747
		WL(0).C_Wasser = 77.47
		WL(0).C_Luft_Exponent = 1.2
		WL(0).C_Wasser_Exponent = 1

		WL(1).Typ = "WL"
		WL(1).Groesse = "125"
		WL(1).Breite = 0
		WL(1).Hoehe = 0
		WL(1).Flaeche = (CShort(WL(1).Groesse) / 1000) ^ 2 * Math.PI / 4
		WL(1).C_Luft = 3.82
		' For WL the water loss in Suchen is flow^C_Wasser_Exponent / C_Wasser, so here it is
		' flow^2.1/4687.
		WL(1).C_Wasser = 4687
		WL(1).C_Luft_Exponent = 2
		WL(1).C_Wasser_Exponent = 2.1

		WL(2).Typ = "WL"
		WL(2).Groesse = "160"
		WL(2).Breite = 0
		WL(2).Hoehe = 0
		WL(2).Flaeche = (CShort(WL(2).Groesse) / 1000) ^ 2 * Math.PI / 4
		WL(2).C_Luft = 4.81
		WL(2).C_Wasser = 2220
		WL(2).C_Luft_Exponent = 1.4
		WL(2).C_Wasser_Exponent = 1.88

		WL(3).Typ = "WL"
		WL(3).Groesse = "200"
		WL(3).Breite = 0
		WL(3).Hoehe = 0
		WL(3).Flaeche = (CShort(WL(3).Groesse) / 1000) ^ 2 * Math.PI / 4
		WL(3).C_Luft = 4.328
		WL(3).C_Wasser = 1172
		WL(3).C_Luft_Exponent = 2
		WL(3).C_Wasser_Exponent = 1.75

		WL(4).Typ = "WL"
		WL(4).Groesse = "250"
		WL(4).Breite = 0
		WL(4).Hoehe = 0
		WL(4).Flaeche = (CShort(WL(4).Groesse) / 1000) ^ 2 * Math.PI / 4
		WL(4).C_Luft = 4.481
		WL(4).C_Wasser = 5375
		WL(4).C_Luft_Exponent = 1.75
		WL(4).C_Wasser_Exponent = 1.75

		WL(5).Typ = "WL"
		WL(5).Groesse = "315"
		WL(5).Breite = 0
		WL(5).Hoehe = 0
		WL(5).Flaeche = (CShort(WL(5).Groesse) / 1000) ^ 2 * Math.PI / 4
		WL(5).C_Luft = 4.159
		WL(5).C_Wasser = 31643
		WL(5).C_Luft_Exponent = 1.8
		WL(5).C_Wasser_Exponent = 1.92

		WL(6).Typ = "WL"
		WL(6).Groesse = "400"
		WL(6).Breite = 0
		WL(6).Hoehe = 0
		WL(6).Flaeche = (CShort(WL(6).Groesse) / 1000) ^ 2 * Math.PI / 4
		WL(6).C_Luft = 3.668
		WL(6).C_Wasser = 3557
		WL(6).C_Luft_Exponent = 2
		WL(6).C_Wasser_Exponent = 1.5

		EL(0).Typ = "EL"
		EL(0).Groesse = "100"
		EL(0).Flaeche = (CShort(EL(0).Groesse) / 1000) ^ 2 * Math.PI / 4
		' Rated kW of the heater, followed by supply voltage and phase count. All three are shown
		' in the result row in place of the water values.
		EL(0).Leistung = 0.4
		EL(0).Spannung = 230
		EL(0).Phasen = 1
		EL(0).C_Luft = 5.747
		EL(0).C_Luft_Exponent = 1.2


		EL(1).Typ = "EL"
		EL(1).Groesse = "125"
		EL(1).Flaeche = (CShort(EL(1).Groesse) / 1000) ^ 2 * Math.PI / 4
		EL(1).Leistung = 0.9
		EL(1).Spannung = 230
		EL(1).Phasen = 1
		EL(1).C_Luft = 3.82
		EL(1).C_Luft_Exponent = 2


		EL(2).Typ = "EL"
		EL(2).Groesse = "160"
		EL(2).Flaeche = (CShort(EL(2).Groesse) / 1000) ^ 2 * Math.PI / 4
		EL(2).Leistung = 1.2
		EL(2).Spannung = 230
		EL(2).Phasen = 1
		EL(2).C_Luft = 4.81
		EL(2).C_Luft_Exponent = 1.4


		EL(3).Typ = "EL"
		EL(3).Groesse = "200"
		EL(3).Flaeche = (CShort(EL(3).Groesse) / 1000) ^ 2 * Math.PI / 4
		EL(3).Leistung = 2.1
		EL(3).Spannung = 230
		EL(3).Phasen = 1
		EL(3).C_Luft = 4.328
		EL(3).C_Luft_Exponent = 2

		EL(4).Typ = "EL"
		EL(4).Groesse = "250"
		EL(4).Flaeche = (CShort(EL(4).Groesse) / 1000) ^ 2 * Math.PI / 4
		EL(4).Leistung = 3
		EL(4).Spannung = 400
		EL(4).Phasen = 2
		EL(4).C_Luft = 4.481
		EL(4).C_Luft_Exponent = 1.75


		EL(5).Typ = "EL"
		EL(5).Groesse = "315"
		EL(5).Flaeche = (CShort(EL(5).Groesse) / 1000) ^ 2 * Math.PI / 4
		EL(5).Leistung = 6
		EL(5).Spannung = 400
		EL(5).Phasen = 3
		EL(5).C_Luft = 4.159
		EL(5).C_Luft_Exponent = 1.8

		EL(6).Typ = "EL"
		EL(6).Groesse = "400"
		EL(6).Flaeche = (CShort(EL(6).Groesse) / 1000) ^ 2 * Math.PI / 4
		EL(6).Leistung = 9
		EL(6).Spannung = 400
		EL(6).Phasen = 3
		EL(6).C_Luft = 3.668
		EL(6).C_Luft_Exponent = 2
		' Running index for WT_TVJ. Each block after the first raises it before filling, so the
		' order of the blocks sets the array order and the list order. The last block lands on
		' index 40, the array's upper bound, so one more block would also need a larger array.
		Dim Stelle As Short = 0

		WT_TVJ(0).Typ = "WT"
		WT_TVJ(0).Groesse = "200x100"
		WT_TVJ(0).Breite = 200
		WT_TVJ(0).Hoehe = 100
		WT_TVJ(0).Flaeche = WT_TVJ(0).Breite / 1000 * WT_TVJ(0).Hoehe / 1000
		WT_TVJ(0).C_Luft = 7.85
		WT_TVJ(0).C_Wasser = 22.64
		WT_TVJ(0).C_Luft_Exponent = 2
		WT_TVJ(0).C_Wasser_Exponent = 2
		WT_TVJ(0).Typ = "WT"
		Stelle += 1
		WT_TVJ(Stelle).Typ = "WT"
		WT_TVJ(Stelle).Groesse = "300x100"
		WT_TVJ(Stelle).Breite = 300
		WT_TVJ(Stelle).Hoehe = 100
		WT_TVJ(Stelle).Flaeche = WT_TVJ(Stelle).Breite / 1000 * WT_TVJ(Stelle).Hoehe / 1000
		WT_TVJ(Stelle).C_Luft = 7.85
		WT_TVJ(Stelle).C_Wasser = 27.89
		WT_TVJ(Stelle).C_Luft_Exponent = 2
		WT_TVJ(Stelle).C_Wasser_Exponent = 2

		Stelle += 1
		WT_TVJ(Stelle).Typ = "WT"
		WT_TVJ(Stelle).Groesse = "400x100"
		WT_TVJ(Stelle).Breite = 400
		WT_TVJ(Stelle).Hoehe = 100
		WT_TVJ(Stelle).Flaeche = WT_TVJ(Stelle).Breite / 1000 * WT_TVJ(Stelle).Hoehe / 1000
		WT_TVJ(Stelle).C_Luft = 7.85
		WT_TVJ(Stelle).C_Wasser = 33.49
		WT_TVJ(Stelle).C_Luft_Exponent = 2
		WT_TVJ(Stelle).C_Wasser_Exponent = 2

		Stelle += 1
		WT_TVJ(Stelle).Typ = "WT"
		WT_TVJ(Stelle).Groesse = "300x150"
		WT_TVJ(Stelle).Breite = 300
		WT_TVJ(Stelle).Hoehe = 150
		WT_TVJ(Stelle).Flaeche = WT_TVJ(Stelle).Breite / 1000 * WT_TVJ(Stelle).Hoehe / 1000
		WT_TVJ(Stelle).C_Luft = 7.85
		WT_TVJ(Stelle).C_Wasser = 39.88
		WT_TVJ(Stelle).C_Luft_Exponent = 2
		WT_TVJ(Stelle).C_Wasser_Exponent = 2

		Stelle += 1
		WT_TVJ(Stelle).Typ = "WT"
		WT_TVJ(Stelle).Groesse = "200x200"
		WT_TVJ(Stelle).Breite = 200
		WT_TVJ(Stelle).Hoehe = 200
		WT_TVJ(Stelle).Flaeche = WT_TVJ(Stelle).Breite / 1000 * WT_TVJ(Stelle).Hoehe / 1000
		WT_TVJ(Stelle).C_Luft = 7.85
		WT_TVJ(Stelle).C_Wasser = 40.47
		WT_TVJ(Stelle).C_Luft_Exponent = 2
		WT_TVJ(Stelle).C_Wasser_Exponent = 2

		Stelle += 1
		WT_TVJ(Stelle).Typ = "WT"
		WT_TVJ(Stelle).Groesse = "300x200"
		WT_TVJ(Stelle).Breite = 300
		WT_TVJ(Stelle).Hoehe = 200
		WT_TVJ(Stelle).Flaeche = WT_TVJ(Stelle).Breite / 1000 * WT_TVJ(Stelle).Hoehe / 1000
		WT_TVJ(Stelle).C_Luft = 7.85
		WT_TVJ(Stelle).C_Wasser = 9.63
		WT_TVJ(Stelle).C_Luft_Exponent = 2
		WT_TVJ(Stelle).C_Wasser_Exponent = 2

		Stelle += 1
		WT_TVJ(Stelle).Typ = "WT"
		WT_TVJ(Stelle).Groesse = "400x200"
		WT_TVJ(Stelle).Breite = 400
		WT_TVJ(Stelle).Hoehe = 200
		WT_TVJ(Stelle).Flaeche = WT_TVJ(Stelle).Breite / 1000 * WT_TVJ(Stelle).Hoehe / 1000
		WT_TVJ(Stelle).C_Luft = 7.85
		WT_TVJ(Stelle).C_Wasser = 11.24
		WT_TVJ(Stelle).C_Luft_Exponent = 2
		WT_TVJ(Stelle).C_Wasser_Exponent = 2

		Stelle += 1
		WT_TVJ(Stelle).Typ = "WT"
		WT_TVJ(Stelle).Groesse = "500x200"
		WT_TVJ(Stelle).Breite = 500
		WT_TVJ(Stelle).Hoehe = 200

		' Groesse is rebuilt from Breite and Hoehe, which gives the same "500x200" as the line
		' above. In the later blocks this rebuild is the only place Groesse is set, so the
		' dimensions alone decide the shown size.
		WT_TVJ(Stelle).Groesse = CInt(WT_TVJ(Stelle).Breite) & "x" & CInt(WT_TVJ(Stelle).Hoehe)
		WT_TVJ(Stelle).Flaeche = WT_TVJ(Stelle).Breite / 1000 * WT_TVJ(Stelle).Hoehe / 1000
		WT_TVJ(Stelle).C_Luft = 7.85
		WT_TVJ(Stelle).C_Wasser = 12.72
		WT_TVJ(Stelle).C_Luft_Exponent = 2
		WT_TVJ(Stelle).C_Wasser_Exponent = 2

		Stelle += 1
		WT_TVJ(Stelle).Typ = "WT"
		WT_TVJ(Stelle).Groesse = "600x200"
		WT_TVJ(Stelle).Breite = 600
		WT_TVJ(Stelle).Hoehe = 200

		WT_TVJ(Stelle).Groesse = CInt(WT_TVJ(Stelle).Breite) & "x" & CInt(WT_TVJ(Stelle).Hoehe)
		WT_TVJ(Stelle).Flaeche = WT_TVJ(Stelle).Breite / 1000 * WT_TVJ(Stelle).Hoehe / 1000
		WT_TVJ(Stelle).C_Luft = 7.85
		WT_TVJ(Stelle).C_Wasser = 2.44
		WT_TVJ(Stelle).C_Luft_Exponent = 2
		WT_TVJ(Stelle).C_Wasser_Exponent = 2

		Stelle += 1
		WT_TVJ(Stelle).Typ = "WT"
		WT_TVJ(Stelle).Groesse = "700x200"
		WT_TVJ(Stelle).Breite = 700
		WT_TVJ(Stelle).Hoehe = 200

		WT_TVJ(Stelle).Groesse = CInt(WT_TVJ(Stelle).Breite) & "x" & CInt(WT_TVJ(Stelle).Hoehe)
		WT_TVJ(Stelle).Flaeche = WT_TVJ(Stelle).Breite / 1000 * WT_TVJ(Stelle).Hoehe / 1000
		WT_TVJ(Stelle).C_Luft = 7.85
		WT_TVJ(Stelle).C_Wasser = 2.5
		WT_TVJ(Stelle).C_Luft_Exponent = 2
		WT_TVJ(Stelle).C_Wasser_Exponent = 2

		Stelle += 1
		WT_TVJ(Stelle).Typ = "WT"
		WT_TVJ(Stelle).Groesse = "800x200"
		WT_TVJ(Stelle).Breite = 800
		WT_TVJ(Stelle).Hoehe = 200

		WT_TVJ(Stelle).Groesse = CInt(WT_TVJ(Stelle).Breite) & "x" & CInt(WT_TVJ(Stelle).Hoehe)
		WT_TVJ(Stelle).Flaeche = WT_TVJ(Stelle).Breite / 1000 * WT_TVJ(Stelle).Hoehe / 1000
		WT_TVJ(Stelle).C_Luft = 7.85
		WT_TVJ(Stelle).C_Wasser = 2.8
		WT_TVJ(Stelle).C_Luft_Exponent = 2
		WT_TVJ(Stelle).C_Wasser_Exponent = 2

		Stelle += 1
		WT_TVJ(Stelle).Typ = "WT"
		WT_TVJ(Stelle).Breite = 400
		WT_TVJ(Stelle).Hoehe = 250

		WT_TVJ(Stelle).Groesse = CInt(WT_TVJ(Stelle).Breite) & "x" & CInt(WT_TVJ(Stelle).Hoehe)
		WT_TVJ(Stelle).Flaeche = WT_TVJ(Stelle).Breite / 1000 * WT_TVJ(Stelle).Hoehe / 1000
		WT_TVJ(Stelle).C_Luft = 7.85
		WT_TVJ(Stelle).C_Wasser = 13.22
		WT_TVJ(Stelle).C_Luft_Exponent = 2
		WT_TVJ(Stelle).C_Wasser_Exponent = 2

		Stelle += 1
		WT_TVJ(Stelle).Typ = "WT"
		WT_TVJ(Stelle).Breite = 500
		WT_TVJ(Stelle).Hoehe = 250

		WT_TVJ(Stelle).Groesse = CInt(WT_TVJ(Stelle).Breite) & "x" & CInt(WT_TVJ(Stelle).Hoehe)
		WT_TVJ(Stelle).Flaeche = WT_TVJ(Stelle).Breite / 1000 * WT_TVJ(Stelle).Hoehe / 1000
		WT_TVJ(Stelle).C_Luft = 7.85
		WT_TVJ(Stelle).C_Wasser = 5.48
		WT_TVJ(Stelle).C_Luft_Exponent = 2
		WT_TVJ(Stelle).C_Wasser_Exponent = 2

		Stelle += 1
		WT_TVJ(Stelle).Typ = "WT"
		WT_TVJ(Stelle).Breite = 600
		WT_TVJ(Stelle).Hoehe = 250

		WT_TVJ(Stelle).Groesse = CInt(WT_TVJ(Stelle).Breite) & "x" & CInt(WT_TVJ(Stelle).Hoehe)
		WT_TVJ(Stelle).Flaeche = WT_TVJ(Stelle).Breite / 1000 * WT_TVJ(Stelle).Hoehe / 1000
		WT_TVJ(Stelle).C_Luft = 7.85
		WT_TVJ(Stelle).C_Wasser = 6.08
		WT_TVJ(Stelle).C_Luft_Exponent = 2
		WT_TVJ(Stelle).C_Wasser_Exponent = 2

		Stelle += 1
		WT_TVJ(Stelle).Typ = "WT"
		WT_TVJ(Stelle).Breite = 300
		WT_TVJ(Stelle).Hoehe = 300

		WT_TVJ(Stelle).Groesse = CInt(WT_TVJ(Stelle).Breite) & "x" & CInt(WT_TVJ(Stelle).Hoehe)
		WT_TVJ(Stelle).Flaeche = WT_TVJ(Stelle).Breite / 1000 * WT_TVJ(Stelle).Hoehe / 1000
		WT_TVJ(Stelle).C_Luft = 7.85
		WT_TVJ(Stelle).C_Wasser = 12.96
		WT_TVJ(Stelle).C_Luft_Exponent = 2
		WT_TVJ(Stelle).C_Wasser_Exponent = 2

		Stelle += 1
		WT_TVJ(Stelle).Typ = "WT"
		WT_TVJ(Stelle).Breite = 400
		WT_TVJ(Stelle).Hoehe = 300

		WT_TVJ(Stelle).Groesse = CInt(WT_TVJ(Stelle).Breite) & "x" & CInt(WT_TVJ(Stelle).Hoehe)
		WT_TVJ(Stelle).Flaeche = WT_TVJ(Stelle).Breite / 1000 * WT_TVJ(Stelle).Hoehe / 1000
		WT_TVJ(Stelle).C_Luft = 7.85
		WT_TVJ(Stelle).C_Wasser = 5.3
		WT_TVJ(Stelle).C_Luft_Exponent = 2
		WT_TVJ(Stelle).C_Wasser_Exponent = 2

		Stelle += 1
		WT_TVJ(Stelle).Typ = "WT"
		WT_TVJ(Stelle).Breite = 500
		WT_TVJ(Stelle).Hoehe = 300

		WT_TVJ(Stelle).Groesse = CInt(WT_TVJ(Stelle).Breite) & "x" & CInt(WT_TVJ(Stelle).Hoehe)
		WT_TVJ(Stelle).Flaeche = WT_TVJ(Stelle).Breite / 1000 * WT_TVJ(Stelle).Hoehe / 1000
		WT_TVJ(Stelle).C_Luft = 7.85
		WT_TVJ(Stelle).C_Wasser = 2.87
		WT_TVJ(Stelle).C_Luft_Exponent = 2
		WT_TVJ(Stelle).C_Wasser_Exponent = 2

		Stelle += 1
		WT_TVJ(Stelle).Typ = "WT"
		WT_TVJ(Stelle).Breite = 600
		WT_TVJ(Stelle).Hoehe = 300

		WT_TVJ(Stelle).Groesse = CInt(WT_TVJ(Stelle).Breite) & "x" & CInt(WT_TVJ(Stelle).Hoehe)
		WT_TVJ(Stelle).Flaeche = WT_TVJ(Stelle).Breite / 1000 * WT_TVJ(Stelle).Hoehe / 1000
		WT_TVJ(Stelle).C_Luft = 7.85
		WT_TVJ(Stelle).C_Wasser = 3.19
		WT_TVJ(Stelle).C_Luft_Exponent = 2
		WT_TVJ(Stelle).C_Wasser_Exponent = 2

		Stelle += 1
		WT_TVJ(Stelle).Typ = "WT"
		WT_TVJ(Stelle).Breite = 700
		WT_TVJ(Stelle).Hoehe = 300

		WT_TVJ(Stelle).Groesse = CInt(WT_TVJ(Stelle).Breite) & "x" & CInt(WT_TVJ(Stelle).Hoehe)
		WT_TVJ(Stelle).Flaeche = WT_TVJ(Stelle).Breite / 1000 * WT_TVJ(Stelle).Hoehe / 1000
		WT_TVJ(Stelle).C_Luft = 7.85
		WT_TVJ(Stelle).C_Wasser = 3.49
		WT_TVJ(Stelle).C_Luft_Exponent = 2
		WT_TVJ(Stelle).C_Wasser_Exponent = 2

		Stelle += 1
		WT_TVJ(Stelle).Typ = "WT"
		WT_TVJ(Stelle).Breite = 800
		WT_TVJ(Stelle).Hoehe = 300

		WT_TVJ(Stelle).Groesse = CInt(WT_TVJ(Stelle).Breite) & "x" & CInt(WT_TVJ(Stelle).Hoehe)
		WT_TVJ(Stelle).Flaeche = WT_TVJ(Stelle).Breite / 1000 * WT_TVJ(Stelle).Hoehe / 1000
		WT_TVJ(Stelle).C_Luft = 7.85
		WT_TVJ(Stelle).C_Wasser = 1.35
		WT_TVJ(Stelle).C_Luft_Exponent = 2
		WT_TVJ(Stelle).C_Wasser_Exponent = 2

		Stelle += 1
		WT_TVJ(Stelle).Typ = "WT"
		WT_TVJ(Stelle).Breite = 900
		WT_TVJ(Stelle).Hoehe = 300

		WT_TVJ(Stelle).Groesse = CInt(WT_TVJ(Stelle).Breite) & "x" & CInt(WT_TVJ(Stelle).Hoehe)
		WT_TVJ(Stelle).Flaeche = WT_TVJ(Stelle).Breite / 1000 * WT_TVJ(Stelle).Hoehe / 1000
		WT_TVJ(Stelle).C_Luft = 7.85
		WT_TVJ(Stelle).C_Wasser = 1.44
		WT_TVJ(Stelle).C_Luft_Exponent = 2
		WT_TVJ(Stelle).C_Wasser_Exponent = 2


		Stelle += 1
		WT_TVJ(Stelle).Typ = "WT"
		WT_TVJ(Stelle).Breite = 1000
		WT_TVJ(Stelle).Hoehe = 300

		WT_TVJ(Stelle).Groesse = CInt(WT_TVJ(Stelle).Breite) & "x" & CInt(WT_TVJ(Stelle).Hoehe)
		WT_TVJ(Stelle).Flaeche = WT_TVJ(Stelle).Breite / 1000 * WT_TVJ(Stelle).Hoehe / 1000
		WT_TVJ(Stelle).C_Luft = 7.85
		WT_TVJ(Stelle).C_Wasser = 1.54
		WT_TVJ(Stelle).C_Luft_Exponent = 2
		WT_TVJ(Stelle).C_Wasser_Exponent = 2

		Stelle += 1
		WT_TVJ(Stelle).Typ = "WT"
		WT_TVJ(Stelle).Breite = 400
		WT_TVJ(Stelle).Hoehe = 400

		WT_TVJ(Stelle).Groesse = CInt(WT_TVJ(Stelle).Breite) & "x" & CInt(WT_TVJ(Stelle).Hoehe)
		WT_TVJ(Stelle).Flaeche = WT_TVJ(Stelle).Breite / 1000 * WT_TVJ(Stelle).Hoehe / 1000
		WT_TVJ(Stelle).C_Luft = 7.85
		WT_TVJ(Stelle).C_Wasser = 3.11
		WT_TVJ(Stelle).C_Luft_Exponent = 2
		WT_TVJ(Stelle).C_Wasser_Exponent = 2

		Stelle += 1
		WT_TVJ(Stelle).Typ = "WT"
		WT_TVJ(Stelle).Breite = 500
		WT_TVJ(Stelle).Hoehe = 400

		WT_TVJ(Stelle).Groesse = CInt(WT_TVJ(Stelle).Breite) & "x" & CInt(WT_TVJ(Stelle).Hoehe)
		WT_TVJ(Stelle).Flaeche = WT_TVJ(Stelle).Breite / 1000 * WT_TVJ(Stelle).Hoehe / 1000
		WT_TVJ(Stelle).C_Luft = 7.85
		WT_TVJ(Stelle).C_Wasser = 3.53
		WT_TVJ(Stelle).C_Luft_Exponent = 2
		WT_TVJ(Stelle).C_Wasser_Exponent = 2

		Stelle += 1
		WT_TVJ(Stelle).Typ = "WT"
		WT_TVJ(Stelle).Breite = 600
		WT_TVJ(Stelle).Hoehe = 400

		WT_TVJ(Stelle).Groesse = CInt(WT_TVJ(Stelle).Breite) & "x" & CInt(WT_TVJ(Stelle).Hoehe)
		WT_TVJ(Stelle).Flaeche = WT_TVJ(Stelle).Breite / 1000 * WT_TVJ(Stelle).Hoehe / 1000
		WT_TVJ(Stelle).C_Luft = 7.85
		WT_TVJ(Stelle).C_Wasser = 1.33
		WT_TVJ(Stelle).C_Luft_Exponent = 2
		WT_TVJ(Stelle).C_Wasser_Exponent = 2

		Stelle += 1
		WT_TVJ(Stelle).Typ = "WT"
		WT_TVJ(Stelle).Breite = 700
		WT_TVJ(Stelle).Hoehe = 400

		WT_TVJ(Stelle).Groesse = CInt(WT_TVJ(Stelle).Breite) & "x" & CInt(WT_TVJ(Stelle).Hoehe)
		WT_TVJ(Stelle).Flaeche = WT_TVJ(Stelle).Breite / 1000 * WT_TVJ(Stelle).Hoehe / 1000
		WT_TVJ(Stelle).C_Luft = 7.85
		WT_TVJ(Stelle).C_Wasser = 2.32
		WT_TVJ(Stelle).C_Luft_Exponent = 2
		WT_TVJ(Stelle).C_Wasser_Exponent = 2

		Stelle += 1
		WT_TVJ(Stelle).Typ = "WT"
		WT_TVJ(Stelle).Breite = 800
		WT_TVJ(Stelle).Hoehe = 400

		WT_TVJ(Stelle).Groesse = CInt(WT_TVJ(Stelle).Breite) & "x" & CInt(WT_TVJ(Stelle).Hoehe)
		WT_TVJ(Stelle).Flaeche = WT_TVJ(Stelle).Breite / 1000 * WT_TVJ(Stelle).Hoehe / 1000
		WT_TVJ(Stelle).C_Luft = 7.85
		WT_TVJ(Stelle).C_Wasser = 1.57
		WT_TVJ(Stelle).C_Luft_Exponent = 2
		WT_TVJ(Stelle).C_Wasser_Exponent = 2

		Stelle += 1
		WT_TVJ(Stelle).Typ = "WT"
		WT_TVJ(Stelle).Breite = 900
		WT_TVJ(Stelle).Hoehe = 400

		WT_TVJ(Stelle).Groesse = CInt(WT_TVJ(Stelle).Breite) & "x" & CInt(WT_TVJ(Stelle).Hoehe)
		WT_TVJ(Stelle).Flaeche = WT_TVJ(Stelle).Breite / 1000 * WT_TVJ(Stelle).Hoehe / 1000
		WT_TVJ(Stelle).C_Luft = 7.85
		WT_TVJ(Stelle).C_Wasser = 0.84
		WT_TVJ(Stelle).C_Luft_Exponent = 2
		WT_TVJ(Stelle).C_Wasser_Exponent = 2

		Stelle += 1
		WT_TVJ(Stelle).Typ = "WT"
		WT_TVJ(Stelle).Breite = 1000
		WT_TVJ(Stelle).Hoehe = 400

		WT_TVJ(Stelle).Groesse = CInt(WT_TVJ(Stelle).Breite) & "x" & CInt(WT_TVJ(Stelle).Hoehe)
		WT_TVJ(Stelle).Flaeche = WT_TVJ(Stelle).Breite / 1000 * WT_TVJ(Stelle).Hoehe / 1000
		WT_TVJ(Stelle).C_Luft = 7.85
		WT_TVJ(Stelle).C_Wasser = 0.9
		WT_TVJ(Stelle).C_Luft_Exponent = 2
		WT_TVJ(Stelle).C_Wasser_Exponent = 2

		Stelle += 1
		WT_TVJ(Stelle).Typ = "WT"
		WT_TVJ(Stelle).Breite = 500
		WT_TVJ(Stelle).Hoehe = 500

		WT_TVJ(Stelle).Groesse = CInt(WT_TVJ(Stelle).Breite) & "x" & CInt(WT_TVJ(Stelle).Hoehe)
		WT_TVJ(Stelle).Flaeche = WT_TVJ(Stelle).Breite / 1000 * WT_TVJ(Stelle).Hoehe / 1000
		WT_TVJ(Stelle).C_Luft = 7.85
		WT_TVJ(Stelle).C_Wasser = 2.34
		WT_TVJ(Stelle).C_Luft_Exponent = 2
		WT_TVJ(Stelle).C_Wasser_Exponent = 2

		Stelle += 1
		WT_TVJ(Stelle).Typ = "WT"
		WT_TVJ(Stelle).Breite = 600
		WT_TVJ(Stelle).Hoehe = 500

		WT_TVJ(Stelle).Groesse = CInt(WT_TVJ(Stelle).Breite) & "x" & CInt(WT_TVJ(Stelle).Hoehe)
		WT_TVJ(Stelle).Flaeche = WT_TVJ(Stelle).Breite / 1000 * WT_TVJ(Stelle).Hoehe / 1000
		WT_TVJ(Stelle).C_Luft = 7.85
		WT_TVJ(Stelle).C_Wasser = 1.69
		WT_TVJ(Stelle).C_Luft_Exponent = 2
		WT_TVJ(Stelle).C_Wasser_Exponent = 2

		Stelle += 1
		WT_TVJ(Stelle).Typ = "WT"
		WT_TVJ(Stelle).Breite = 700
		WT_TVJ(Stelle).Hoehe = 500

		WT_TVJ(Stelle).Groesse = CInt(WT_TVJ(Stelle).Breite) & "x" & CInt(WT_TVJ(Stelle).Hoehe)
		WT_TVJ(Stelle).Flaeche = WT_TVJ(Stelle).Breite / 1000 * WT_TVJ(Stelle).Hoehe / 1000
		WT_TVJ(Stelle).C_Luft = 7.85
		WT_TVJ(Stelle).C_Wasser = 0.85
		WT_TVJ(Stelle).C_Luft_Exponent = 2
		WT_TVJ(Stelle).C_Wasser_Exponent = 2

		Stelle += 1
		WT_TVJ(Stelle).Typ = "WT"
		WT_TVJ(Stelle).Breite = 800
		WT_TVJ(Stelle).Hoehe = 500

		WT_TVJ(Stelle).Groesse = CInt(WT_TVJ(Stelle).Breite) & "x" & CInt(WT_TVJ(Stelle).Hoehe)
		WT_TVJ(Stelle).Flaeche = WT_TVJ(Stelle).Breite / 1000 * WT_TVJ(Stelle).Hoehe / 1000
		WT_TVJ(Stelle).C_Luft = 7.85
		WT_TVJ(Stelle).C_Wasser = 0.82
		WT_TVJ(Stelle).C_Luft_Exponent = 2
		WT_TVJ(Stelle).C_Wasser_Exponent = 2

		Stelle += 1
		WT_TVJ(Stelle).Typ = "WT"
		WT_TVJ(Stelle).Breite = 900
		WT_TVJ(Stelle).Hoehe = 500

		WT_TVJ(Stelle).Groesse = CInt(WT_TVJ(Stelle).Breite) & "x" & CInt(WT_TVJ(Stelle).Hoehe)
		WT_TVJ(Stelle).Flaeche = WT_TVJ(Stelle).Breite / 1000 * WT_TVJ(Stelle).Hoehe / 1000
		WT_TVJ(Stelle).C_Luft = 7.85
		WT_TVJ(Stelle).C_Wasser = 0.99
		WT_TVJ(Stelle).C_Luft_Exponent = 2
		WT_TVJ(Stelle).C_Wasser_Exponent = 2

		Stelle += 1
		WT_TVJ(Stelle).Typ = "WT"
		WT_TVJ(Stelle).Breite = 1000
		WT_TVJ(Stelle).Hoehe = 500

		WT_TVJ(Stelle).Groesse = CInt(WT_TVJ(Stelle).Breite) & "x" & CInt(WT_TVJ(Stelle).Hoehe)
		WT_TVJ(Stelle).Flaeche = WT_TVJ(Stelle).Breite / 1000 * WT_TVJ(Stelle).Hoehe / 1000
		WT_TVJ(Stelle).C_Luft = 7.85
		WT_TVJ(Stelle).C_Wasser = 0.6
		WT_TVJ(Stelle).C_Luft_Exponent = 2
		WT_TVJ(Stelle).C_Wasser_Exponent = 2


		Stelle += 1
		WT_TVJ(Stelle).Typ = "WT"
		WT_TVJ(Stelle).Breite = 600
		WT_TVJ(Stelle).Hoehe = 600

		WT_TVJ(Stelle).Groesse = CInt(WT_TVJ(Stelle).Breite) & "x" & CInt(WT_TVJ(Stelle).Hoehe)
		WT_TVJ(Stelle).Flaeche = WT_TVJ(Stelle).Breite / 1000 * WT_TVJ(Stelle).Hoehe / 1000
		WT_TVJ(Stelle).C_Luft = 7.85
		WT_TVJ(Stelle).C_Wasser = 0.88
		WT_TVJ(Stelle).C_Luft_Exponent = 2
		WT_TVJ(Stelle).C_Wasser_Exponent = 2

		Stelle += 1
		WT_TVJ(Stelle).Typ = "WT"
		WT_TVJ(Stelle).Breite = 1000
		WT_TVJ(Stelle).Hoehe = 600

		WT_TVJ(Stelle).Groesse = CInt(WT_TVJ(Stelle).Breite) & "x" & CInt(WT_TVJ(Stelle).Hoehe)
		WT_TVJ(Stelle).Flaeche = WT_TVJ(Stelle).Breite / 1000 * WT_TVJ(Stelle).Hoehe / 1000
		WT_TVJ(Stelle).C_Luft = 7.85
		WT_TVJ(Stelle).C_Wasser = 0.88
		WT_TVJ(Stelle).C_Luft_Exponent = 2
		WT_TVJ(Stelle).C_Wasser_Exponent = 2

		Stelle += 1
		WT_TVJ(Stelle).Typ = "WT"
		WT_TVJ(Stelle).Breite = 800
		WT_TVJ(Stelle).Hoehe = 600

		WT_TVJ(Stelle).Groesse = CInt(WT_TVJ(Stelle).Breite) & "x" & CInt(WT_TVJ(Stelle).Hoehe)
		WT_TVJ(Stelle).Flaeche = WT_TVJ(Stelle).Breite / 1000 * WT_TVJ(Stelle).Hoehe / 1000
		WT_TVJ(Stelle).C_Luft = 7.85
		WT_TVJ(Stelle).C_Wasser = 0.74
		WT_TVJ(Stelle).C_Luft_Exponent = 2
		WT_TVJ(Stelle).C_Wasser_Exponent = 2

		Stelle += 1
		WT_TVJ(Stelle).Typ = "WT"
		WT_TVJ(Stelle).Breite = 800
		WT_TVJ(Stelle).Hoehe = 800

		WT_TVJ(Stelle).Groesse = CInt(WT_TVJ(Stelle).Breite) & "x" & CInt(WT_TVJ(Stelle).Hoehe)
		WT_TVJ(Stelle).Flaeche = WT_TVJ(Stelle).Breite / 1000 * WT_TVJ(Stelle).Hoehe / 1000
		WT_TVJ(Stelle).C_Luft = 7.85
		WT_TVJ(Stelle).C_Wasser = 0.44
		WT_TVJ(Stelle).C_Luft_Exponent = 2
		WT_TVJ(Stelle).C_Wasser_Exponent = 2

		Stelle += 1
		WT_TVJ(Stelle).Typ = "WT"
		WT_TVJ(Stelle).Breite = 1000
		WT_TVJ(Stelle).Hoehe = 800

		WT_TVJ(Stelle).Groesse = CInt(WT_TVJ(Stelle).Breite) & "x" & CInt(WT_TVJ(Stelle).Hoehe)
		WT_TVJ(Stelle).Flaeche = WT_TVJ(Stelle).Breite / 1000 * WT_TVJ(Stelle).Hoehe / 1000
		WT_TVJ(Stelle).C_Luft = 7.85
		WT_TVJ(Stelle).C_Wasser = 0.25
		WT_TVJ(Stelle).C_Luft_Exponent = 2
		WT_TVJ(Stelle).C_Wasser_Exponent = 2

		Stelle += 1
		WT_TVJ(Stelle).Typ = "WT"
		WT_TVJ(Stelle).Breite = 1000
		WT_TVJ(Stelle).Hoehe = 1000

		WT_TVJ(Stelle).Groesse = CInt(WT_TVJ(Stelle).Breite) & "x" & CInt(WT_TVJ(Stelle).Hoehe)
		WT_TVJ(Stelle).Flaeche = WT_TVJ(Stelle).Breite / 1000 * WT_TVJ(Stelle).Hoehe / 1000
		WT_TVJ(Stelle).C_Luft = 7.85
		WT_TVJ(Stelle).C_Wasser = 0.17
		WT_TVJ(Stelle).C_Luft_Exponent = 2
		WT_TVJ(Stelle).C_Wasser_Exponent = 2


		' Runs the first search with whatever the controls hold at load time. Gefunden is still at
		' its starting 0 here.
		Suchen()
		' Snapshot of all inputs joined together. Textaenderung compares against it, so it must be
		' taken after the search it describes.
		lblReferenz.Text = cbTyp.Text & txtVolumenstrom.Text & txtVorgabenDruckverlust.Text _
			& txtVorgabenLeistung.Text & txtTempLuftEin.Text & txtTempLuftAus.Text & txtTempWasserEin.Text & txtTempWasserAus.Text
		' Produkt is late-bound; after Split it is a String array with the eight record fields.
		Dim Produkt
		For Stelle = 0 To Gefunden - 1
			Produkt = Ergebnisliste(Stelle).Split(";")
			' Joins size and dimensions and pads them to 20 characters. "125/198x152" (11) gets 9
			' spaces, and the longest shown pair "1000x1000/1000x1000" is 19. A longer pair would
			' give Space a negative count.
			Dim Text As String = Produkt(1) & "/" & Produkt(2)
			Text = Text & Space(20 - Text.Length)
			' Rows are added in the same order as the records, so a list index is also an
			' Ergebnisliste index. The selection handler depends on this.
			ErgebnisTabelle.Items.Add(Produkt(0) & Chr(9) & Text & Chr(9) & Produkt(3) & Chr(9) & Produkt(4) & Chr(9) & Produkt(5) & Chr(9) & Produkt(6) & Chr(9) & Produkt(7))
		Next
		' Selecting row 0 raises SelectedIndexChanged, which writes the description for that row.
		ErgebnisTabelle.SelectedIndex = 0
	End Sub
	''' <summary>
	''' Validates the inputs, then checks each catalogue size of the families chosen in cbTyp
	''' ("Alle" means all four, in the order TVZ, TVJ, WL, EL). Each size must pass an air velocity
	''' window, then the air pressure limit, then a capacity or temperature condition, and passing
	''' sizes are appended through GeraetSammeln. Gefunden is not reset here and the list is not
	''' cleared; the caller must do both first.
	''' </summary>
	Private Sub Suchen()
		Dim DruckVer_W As Single
		Dim DruckVer_L As Single
		Dim GeschL As Single 'Luftgeschwindigkeit
		Dim VolumenstromW As Single
		' CLng rounds to even on .5: "1234,5" reads as 1234.5 and becomes 1234.
		Dim VolumenstromL_Soll As Long
		Dim Leistung_Ist As Single
		Dim Leistung_Soll As Single
		Dim DiffTemperatur_L As Single
		Dim DruckVerlustLuft_Soll As Short
		Dim DiffTemperatur_L_Leistung As Single

		' An empty field ends the search with no rows. Every check jumps to the single Exit Sub
		' placed inside the last If.
		If txtVolumenstrom.Text = "" Or txtVorgabenLeistung.Text = "" Then GoTo DatenOK
		If txtVorgabenDruckverlust.Text = "" Then GoTo DatenOK
		If txtTempWasserEin.Text = "" Then GoTo DatenOK
		If txtTempWasserAus.Text = "" Then GoTo DatenOK
		If txtTempLuftEin.Text = "" Then GoTo DatenOK
		If txtTempLuftAus.Text = "" Then
DatenOK:
			Exit Sub
		End If
		' The pressure box holds at most 3 characters, so CShort cannot overflow. Zahl reads the
		' boxes under every culture.
		VolumenstromL_Soll = CLng(Zahl(txtVolumenstrom.Text))
		' Leistung_Soll is the kW target from the capacity box. A value of 0 makes the air outlet
		' temperature the target instead.
		Leistung_Soll = CSng(Zahl(txtVorgabenLeistung.Text))
		' The pressure target is a whole number of Pa. CShort rounds "12,5" to 12.
		DruckVerlustLuft_Soll = CShort(Zahl(txtVorgabenDruckverlust.Text))
		' The water inlet must not be below the outlet. Equal values pass here and end at the
		' zero-difference check below.
		If CSng(Zahl(txtTempWasserEin.Text)) < CSng(Zahl(txtTempWasserAus.Text)) Then
			Exit Sub
		End If
		' Visibility of the outlet box chooses the mode. When visible, the air rise comes from the
		' two air boxes. When hidden (a capacity above 0, or EL selected), a placeholder of 1 K
		' lets the sign checks pass, and the real rise later comes from the capacity.
		If txtTempLuftAus.Visible = True Then
			If CSng(Zahl(txtTempLuftEin.Text)) > CSng(Zahl(txtTempLuftAus.Text)) Then
				Exit Sub
			End If
			DiffTemperatur_L = CSng(Zahl(txtTempLuftAus.Text)) - CSng(Zahl(txtTempLuftEin.Text))
		Else
			DiffTemperatur_L = 1
		End If
		' Heizleistung ist durch Volumenstrom durch C-Wert vorgegeben
		' Temperatur, Druckverlust beim Gerät vorgegeben
		' gesucht ist also die Temperaturdifferenz
		Dim DiffTemperatur_W As Single = CSng(Zahl(txtTempWasserEin.Text)) - CSng(Zahl(txtTempWasserAus.Text))
		' After these three checks and the two earlier ones, both differences are positive: the
		' water difference cannot be negative past the inlet/outlet check, and the air difference
		' is either checked or 1.
		If DiffTemperatur_L > 0 And DiffTemperatur_W < 0 Then Exit Sub
		If DiffTemperatur_L < 0 And DiffTemperatur_W > 0 Then Exit Sub
		If DiffTemperatur_L = 0 Or DiffTemperatur_W = 0 Then Exit Sub
		If DiffTemperatur_L > 0 Then
			' The empty Then branch carries on when both air temperatures are below the water
			' outlet. With water 70/50, air 20/35 passes and air 20/55 stops. The outlet box is
			' read even while hidden, so its last text still takes part. These checks run before
			' any family loop, so an EL search also needs filled, consistent water boxes.
			If Zahl(txtTempLuftAus.Text) < Zahl(txtTempWasserAus.Text) And Zahl(txtTempLuftEin.Text) < Zahl(txtTempWasserAus.Text) Then
			Else
				Exit Sub
			End If
		Else
			Exit Sub
		End If
		' Matches the exact texts of the type box. Any other text runs no loop and leaves the list
		' empty.
		If cbTyp.Text = "Alle" Or cbTyp.Text = "WT(TVZ)" Then
			For T1 = 0 To UBound(WT_TVZ) - 1
				' A flow of 0 gives velocity 0, below the 0.45 m/s lower bound, so no size is
				' listed for it.
				GeschL = CSng(VolumenstromL_Soll / 3600 / WT_TVZ(T1).Flaeche) ' So als ob alle Anschlußbohrungen durchströmt
				If GeschL <= 6 And GeschL >= 0.45 Then
					' Air loss is C_Luft × 0.6 × v^exponent. For TVZ 125 at 4.62 m/s this is about
					' 105 Pa, which is then compared with the whole-number target in Pa.
					DruckVer_L = CSng(GeschL ^ WT_TVZ(T1).C_Luft_Exponent * WT_TVZ(T1).C_Luft * 1.2 / 2)
					' Zweimal 1/2 Luft damit nur bis kleiner Messbohrung vorgewärmt
					If DruckVer_L <= DruckVerlustLuft_Soll Then
						'Wenn Vorgabe mit Luftdruckverlust, dann umgekehrt vorgehen und Temperatur anpassen
						' Erst Leistung_Ist, dann DiffTemperatur_L , dann Volumenstrom_Wasser, dann Druckverlust
						Leistung_Ist = CSng(VolumenstromL_Soll * DiffTemperatur_L * 1.2 / 3600) 'In KW
						' Water flow for the column headed kg/h. For 1000 m³/h, an air rise of 10
						' K and a water drop of 20 K: 1000 × 10 × 1.08/20/3.6/1.032 ≈ 145.3.
						VolumenstromW = CSng(VolumenstromL_Soll * DiffTemperatur_L * 1.08 / DiffTemperatur_W / 3.6 / 1.032) 'Dichte Wasser
						' TVZ water loss uses the fixed power 1.887. For size 125 at 145.3: 26.3 ×
						' 145.3^1.887/100000 ≈ 3.16, shown as kPa.
						DruckVer_W = CSng(WT_TVZ(T1).C_Wasser * VolumenstromW ^ 1.887 / 100000)
						' With a target of 0 the air rise typed in the boxes drives the result.
						' Each size that passes the air checks is listed with the computed
						' capacity and the typed outlet temperature.
						If Leistung_Soll = 0 Then ' wenn KW Vorgabe = 0
							' Temperatur am Ausgang weil mit Leistung=0 ist ein Rechnen unmöglich, deshalb Temp. gegeben und KW gesucht
							' Temperatur am Ausgang einsetzen. Sonst liegt die Leistung wegen variabler Temperatur-Differenz nicht richtig auf Vorgabe
							GeraetSammeln(WT_TVZ(T1), Leistung_Ist, VolumenstromW, DruckVer_W, DruckVer_L, CSng(Zahl(txtTempLuftAus.Text)))
						Else
							' The air rise is recomputed from the target capacity. For 2 kW at 500
							' m³/h: 2 × 3600/500/1.2 = 12 K. The water flow and loss are then
							' recomputed from that rise.
							DiffTemperatur_L_Leistung = CSng(Leistung_Soll * 3600 / VolumenstromL_Soll / 1.2)
							VolumenstromW = CSng(VolumenstromL_Soll * DiffTemperatur_L_Leistung * 1.08 / DiffTemperatur_W / 3.6 / 1.032)		'Dichte Wasser
							DruckVer_W = CSng(WT_TVZ(T1).C_Wasser * VolumenstromW ^ 1.887 / 100000)
							' Listed only when the water outlet is warmer than the resulting air
							' outlet. For air in 20 °C with a 12 K rise, the water outlet must
							' exceed 32 °C, and 32 is reported as the air outlet.
							If Zahl(txtTempWasserAus.Text) > CSng(Zahl(txtTempLuftEin.Text)) + DiffTemperatur_L_Leistung Then
								GeraetSammeln(WT_TVZ(T1), Leistung_Soll, VolumenstromW, DruckVer_W, DruckVer_L, CSng(Zahl(txtTempLuftEin.Text)) + DiffTemperatur_L_Leistung)
							End If
						End If ' Bei Vorgabe eines Wertes =0
					End If ' Druckverlust Luft
				End If ' Geschwindigkeit der Luft, Tabelle kleine Messbohrung
			Next ' Gerätetyp ausgewählt ------------------------------------------------
		End If
		If cbTyp.Text = "Alle" Or cbTyp.Text = "WT(TVJ/TVT/EN)" Then
			' Runs to UBound, unlike the other three loops, because all 41 slots are filled.
			For T1 = 0 To UBound(WT_TVJ)
				GeschL = CSng(VolumenstromL_Soll / 3600 / WT_TVJ(T1).Flaeche) ' So als ob alle Anschlußbohrungen durchströmt
				If GeschL <= 6 And GeschL >= 0.45 Then
					DruckVer_L = CSng(GeschL ^ WT_TVJ(T1).C_Luft_Exponent * WT_TVJ(T1).C_Luft * 1.2 / 2)
					' Zweimal 1/2 Luft damit nur bis kleiner Messbohrung vorgewärmt
					If DruckVer_L <= DruckVerlustLuft_Soll Then
						'Wenn Vorgabe mit Luftdruckverlust, dann umgekehrt vorgehen und Temperatur anpassen
						' Erst Leistung_Ist, dann DiffTemperatur_L , dann Volumenstrom_Wasser, dann Druckverlust
						Leistung_Ist = CSng(VolumenstromL_Soll * DiffTemperatur_L * 1.2 / 3600) 'In KW
						VolumenstromW = CSng(VolumenstromL_Soll * DiffTemperatur_L * 1.08 / DiffTemperatur_W / 3.6 / 1.032) 'Dichte Wasser
						' Same steps as for TVZ, but the water-loss power for this family is 1.85.
						DruckVer_W = CSng(WT_TVJ(T1).C_Wasser * VolumenstromW ^ 1.85 / 100000)
						If Leistung_Soll = 0 Then ' wenn KW Vorgabe = 0
							' Temperatur am Ausgang weil mit Leistung=0 ist ein Rechnen unmöglich, deshalb Temp. gegeben und KW gesucht
							' Temperatur am Ausgang einsetzen. Sonst liegt die Leistung wegen variabler Temperatur-Differenz nicht richtig auf Vorgabe
							GeraetSammeln(WT_TVJ(T1), Leistung_Ist, VolumenstromW, DruckVer_W, DruckVer_L, CSng(Zahl(txtTempLuftAus.Text)))
						Else
							DiffTemperatur_L_Leistung = CSng(Leistung_Soll * 3600 / VolumenstromL_Soll / 1.2)
							VolumenstromW = CSng(VolumenstromL_Soll * DiffTemperatur_L_Leistung * 1.08 / DiffTemperatur_W / 3.6 / 1.032)		'Dichte Wasser
							DruckVer_W = CSng(WT_TVJ(T1).C_Wasser * VolumenstromW ^ 1.85 / 100000)
							If Zahl(txtTempWasserAus.Text) > CSng(Zahl(txtTempLuftEin.Text)) + DiffTemperatur_L_Leistung Then
								GeraetSammeln(WT_TVJ(T1), Leistung_Soll, VolumenstromW, DruckVer_W, DruckVer_L, CSng(Zahl(txtTempLuftEin.Text)) + DiffTemperatur_L_Leistung)
							End If
						End If ' Bei Vorgabe eines Wertes =0
					End If ' Druckverlust Luft
				End If ' Geschwindigkeit der Luft, Tabelle kleine Messbohrung
			Next ' Gerätetyp ausgewählt ------------------------------------------------
		End If
		If cbTyp.Text = "Alle" Or cbTyp.Text = "WL" Then
			' Round coils use a narrower velocity window: 1.5 to 6 m/s.
			For T1 = 0 To UBound(WL) - 1
				GeschL = CSng(VolumenstromL_Soll / 3600 / WL(T1).Flaeche) ' So als ob alle Anschlußbohrungen durchströmt
				If GeschL <= 6 And GeschL >= 1.5 Then
					DruckVer_L = CSng(GeschL ^ WL(T1).C_Luft_Exponent * WL(T1).C_Luft * 1.2 / 2)
					' Zweimal 1/2 Luft damit nur bis kleiner Messbohrung vorgewärmt
					If DruckVer_L <= DruckVerlustLuft_Soll Then
						'Wenn Vorgabe mit Luftdruckverlust, dann umgekehrt vorgehen und Temperatur anpassen
						' Erst Leistung_Ist, dann DiffTemperatur_L , dann Volumenstrom_Wasser, dann Druckverlust
						Leistung_Ist = CSng(VolumenstromL_Soll * DiffTemperatur_L * 1.2 / 3600) 'In KW
						VolumenstromW = CSng(VolumenstromL_Soll * DiffTemperatur_L * 1.08 / DiffTemperatur_W / 3.6 / 1.032) 'Dichte Wasser
						' Water loss is flow^exponent / C_Wasser. For WL 125 at 145.3:
						' 145.3^2.1/4687 ≈ 7.4.
						DruckVer_W = CSng(VolumenstromW ^ WL(T1).C_Wasser_Exponent / WL(T1).C_Wasser)
						If Leistung_Soll = 0 Then ' wenn KW Vorgabe = 0
							' Temperatur am Ausgang weil mit Leistung=0 ist ein Rechnen unmöglich, deshalb Temp. gegeben und KW gesucht
							' Temperatur am Ausgang einsetzen. Sonst liegt die Leistung wegen variabler Temperatur-Differenz nicht richtig auf Vorgabe
							GeraetSammeln(WL(T1), Leistung_Ist, VolumenstromW, DruckVer_W, DruckVer_L, CSng(Zahl(txtTempLuftAus.Text)))
						Else
							DiffTemperatur_L_Leistung = CSng(Leistung_Soll * 3600 / VolumenstromL_Soll / 1.2)
							VolumenstromW = CSng(VolumenstromL_Soll * DiffTemperatur_L_Leistung * 1.08 / DiffTemperatur_W / 3.6 / 1.032)		'Dichte Wasser
							DruckVer_W = CSng(VolumenstromW ^ WL(T1).C_Wasser_Exponent / WL(T1).C_Wasser)
							If Zahl(txtTempWasserAus.Text) > CSng(Zahl(txtTempLuftEin.Text)) + DiffTemperatur_L_Leistung Then
								GeraetSammeln(WL(T1), Leistung_Soll, VolumenstromW, DruckVer_W, DruckVer_L, CSng(Zahl(txtTempLuftEin.Text)) + DiffTemperatur_L_Leistung)
							End If
						End If ' Bei Vorgabe eines Wertes =0
					End If ' Druckverlust Luft
				End If ' Geschwindigkeit der Luft, Tabelle kleine Messbohrung
			Next ' Gerätetyp ausgewählt ------------------------------------------------
		End If
		If cbTyp.Text = "Alle" Or cbTyp.Text = "EL" Then
			' Electric heaters use their rated kW instead of water temperatures. The target
			' capacity is a minimum here rather than a value to reach.
			For T1 = 0 To UBound(EL) - 1
				GeschL = CSng(VolumenstromL_Soll / 3600 / EL(T1).Flaeche) ' So als ob alle Anschlußbohrungen durchströmt
				If GeschL <= 6 And GeschL >= 1.5 Then
					DruckVer_L = CSng(GeschL ^ EL(T1).C_Luft_Exponent * EL(T1).C_Luft * 1.2 / 2)
					' Zweimal 1/2 Luft damit nur bis kleiner Messbohrung vorgewärmt
					If DruckVer_L <= DruckVerlustLuft_Soll Then
						' The air temperature rise in K: 3 kW at 1000 m³/h gives 3 × 3600 / 1000 / 1.2 = 9 K.
						DiffTemperatur_L_Leistung = CSng(EL(T1).Leistung * 3600 / VolumenstromL_Soll / 1.2)
						' The rise is capped at 24 K and the capacity scaled down to match. EL 125
						' (0.01227 m², 2.26 m/s) at 100 m³/h gives 0.9 × 3600/100/1.2 = 27 K, so
						' it is listed as 0.9 × 24/27 = 0.8 kW with a 24 K rise.
						If DiffTemperatur_L_Leistung > 24 Then
							Leistung_Ist = EL(T1).Leistung * 24 / DiffTemperatur_L_Leistung
							DiffTemperatur_L_Leistung = 24
						Else
							Leistung_Ist = EL(T1).Leistung
						End If
						' With a capacity target of 0, every size that passes the air checks is listed.
						If Leistung_Ist >= Leistung_Soll Then
							' Voltage and phase count go in the water-flow and water-loss
							' positions, which gives the "VAC" and "ph." columns of the EL header.
							GeraetSammeln(EL(T1), Leistung_Ist, EL(T1).Spannung, EL(T1).Phasen, DruckVer_L,
							 CSng(DiffTemperatur_L_Leistung + Zahl(txtTempLuftEin.Text)))
						End If
					End If ' Druckverlust Luft
				End If ' Geschwindigkeit der Luft, Tabelle kleine Messbohrung
			Next ' Gerätetyp ausgewählt ------------------------------------------------
		End If
	End Sub
	''' <summary>
	''' Reads a box's text with its comma, the only separator the input filter lets in, as the
	''' decimal point under every culture. A box holding only commas reads as 0.
	''' </summary>
	Private Function Zahl(ByVal Text As String) As Double
		' Val reads up to the first character it cannot use and ignores culture: "12,5" becomes
		' "12.5", giving 12.5, and "1,2,3" gives 1.2.
		Return Val(Replace(Text, ",", "."))
	End Function
	''' <summary>
	''' Geraet is late-bound, so both structures are accepted and Typ, Groesse, Breite and Hoehe are
	''' looked up by name at run time. Values are rounded with CLng (to even on .5): 3.456 kW
	''' becomes 3.46, 145.34 becomes 145.3, air loss becomes whole Pa, and the outlet temperature
	''' keeps one decimal. The numbers are joined in the current culture's format, so German gives a
	''' decimal comma; the ";" split is not affected.
	''' </summary>
	Private Sub GeraetSammeln(ByVal Geraet As Object, ByVal Leistung As Single, ByVal Wassermasse As Single, ByVal Druckverlust_W As Single, ByVal Druckverlust_L As Single, ByVal L_Aus As Single)
		' EL, WL, or any size while the box reads "WT(TVJ/TVT/EN)" gets dashes as the third field.
		' EL_Daten has no Breite, so EL records must take this branch. TVZ sizes, and TVJ sizes
		' under "Alle", get "BreitexHoehe" instead.
		If Geraet.Typ = "EL" Or Geraet.Typ = "WL" Or cbTyp.Text = "WT(TVJ/TVT/EN)" Then
			Ergebnisliste(Gefunden) = Geraet.Typ & ";" & Geraet.Groesse & ";" & "-------" & ";" _
					 & (CLng(Leistung * 100) / 100.0) & ";" & CLng(Wassermasse * 10) / 10.0 & ";" _
					 & (CLng(Druckverlust_W * 100) / 100) & ";" & CLng(Druckverlust_L) & ";" & CLng(L_Aus * 10) / 10.0
		Else
			Ergebnisliste(Gefunden) = Geraet.Typ & ";" & Geraet.Groesse & ";" & CStr(Geraet.Breite) & "x" & CStr(Geraet.Hoehe) & ";" _
							 & (CLng(Leistung * 100) / 100.0) & ";" & CLng(Wassermasse * 10) / 10.0 & ";" _
							 & (CLng(Druckverlust_W * 100) / 100) & ";" & CLng(Druckverlust_L) & ";" & CLng(L_Aus * 10) / 10.0
		End If
		' The next record goes to the following slot. Gefunden is also the number of rows the
		' callers add.
		Gefunden += 1
	End Sub

	''' <summary>
	''' NeuerText is a Text property passed ByRef. After the call VB writes the changed value back
	''' into the box, which raises TextChanged again and re-enters this method with the shortened
	''' text. While the form is not visible, edits are neither checked nor searched.
	''' </summary>
	Private Sub Textaenderung(ByRef NeuerText As String)
		If Me.Visible = False Then Exit Sub
		If NeuerText.Length <> 0 Then
			For D1 = 0 To NeuerText.Length - 1
				' Only digits and the comma pass, so no sign or period can be typed, and values
				' and temperatures stay non-negative.
				If "0123456789,".IndexOf(NeuerText.Substring(D1, 1)) > -1 Then
				Else
					MsgBox(Sprache(17, Sprachspalte), MsgBoxStyle.Critical, "")
					' Removes the final character, which is the one just typed when typing at the
					' end, and stops. The search then runs in the call raised by the write-back.
					NeuerText = NeuerText.Substring(0, NeuerText.Length - 1)
					Exit Sub
				End If
			Next
		End If
		' Prüfen, ob sich irgendetwas geändert hat.
		If cbTyp.Text & txtVolumenstrom.Text & txtVorgabenDruckverlust.Text _
			& txtVorgabenLeistung.Text & txtTempLuftEin.Text & txtTempLuftAus.Text & txtTempWasserEin.Text & txtTempWasserAus.Text <> lblReferenz.Text Then
			' Copying is offered only after a row of the new results is selected, so the copied
			' text always matches the current inputs.
			bKopieren.Visible = False
			' An empty or zero capacity shows the air outlet box, and any other value hides it.
			' Suchen reads this visibility to choose between temperature mode and capacity mode,
			' so it must be set before the search.
			If txtVorgabenLeistung.Text = "" Then
				txtTempLuftAus.Visible = True
			Else
				If Zahl(txtVorgabenLeistung.Text) = 0 Then
					txtTempLuftAus.Visible = True
				Else
					txtTempLuftAus.Visible = False
				End If

			End If

			txtErgebnisBeschreibung.Text = ""
			Gefunden = 0
			' Keeps the first ten characters of the old selection, such as "WT", a tab and
			' "200x100", before the list is cleared.
			If ErgebnisTabelle.SelectedIndex > -1 Then VorText = ErgebnisTabelle.Text.Substring(0, 10)
			ErgebnisTabelle.Items.Clear()
			Suchen()
			lblReferenz.Text = cbTyp.Text & txtVolumenstrom.Text & txtVorgabenDruckverlust.Text _
				& txtVorgabenLeistung.Text & txtTempLuftEin.Text & txtTempLuftAus.Text & txtTempWasserEin.Text & txtTempWasserAus.Text
			Dim Produkt
			Dim Text As String
			For D1 = 0 To Gefunden - 1
				Produkt = Ergebnisliste(D1).Split(";")
				Text = Produkt(1) & "/" & Produkt(2)
				Text = Text & Space(20 - Text.Length)
				ErgebnisTabelle.Items.Add(Produkt(0) & Chr(9) & Text & Chr(9) & Produkt(3) & Chr(9) & Produkt(4) & Chr(9) & Produkt(5) & Chr(9) & Produkt(6) & Chr(9) & Produkt(7))
				' Compares the same ten-character prefix of each new row. If several rows match,
				' the last one stays selected. If none match, nothing is selected and the
				' description stays empty.
				If (Produkt(0) & Chr(9) & Text & Chr(9) & Produkt(3) & Chr(9) & Produkt(4) & Chr(9) & Produkt(5) & Chr(9) & Produkt(6) & Chr(9) & Produkt(7)).Substring(0, 10) = VorText Then
					ErgebnisTabelle.SelectedIndex = D1
				End If
			Next
		End If
	End Sub
	Private Sub cbTyp_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTyp.TextChanged
		' Focus() tries to move the focus to the type box and returns whether it succeeded. The
		' handler goes on only in that case.
		If cbTyp.Focus = False Then Exit Sub
		' An empty string passes the character filter, so this only recomputes when the type text
		' changed. The search runs before the boxes below are shown or hidden, so it sees their
		' previous visibility.
		Textaenderung("")
		Select Case cbTyp.Text
			Case "WL"
				lblErgebnisTitel.Text = Sprache(4, Sprachspalte) & Space("Typ     ".Length - Sprache(4, Sprachspalte).Length)
				lblErgebnisTitel.Text = lblErgebnisTitel.Text & Sprache(5, Sprachspalte) & "/" & Sprache(6, Sprachspalte) & Space("Größe/Fläche           ".Length - Sprache(5, Sprachspalte).Length - Sprache(6, Sprachspalte).Length - 1) & "Qt kW   H2O kg/h kPa "
				lblErgebnisTitel.Text = lblErgebnisTitel.Text & Sprache(11, Sprachspalte) & Space("Luft ".Length - Sprache(11, Sprachspalte).Length) & " Pa  ta °C"
				txtTempWasserAus.Visible = True
				txtTempWasserEin.Visible = True
				lblTempWasserAus.Visible = True
				lblTempWasserEin.Visible = True
				txtTempLuftAus.Visible = True
				pbEL.Visible = False
				pbWL.Visible = True
				pbWT.Visible = False
			' For EL, "Size" is followed by 8 spaces plus Space(23 - size - area - 1): in English
			' 14 more. The water titles become "VAC" and "ph.".
			Case "EL"
				lblErgebnisTitel.Text = Sprache(4, Sprachspalte) & Space("Typ     ".Length - Sprache(4, Sprachspalte).Length)
				lblErgebnisTitel.Text = lblErgebnisTitel.Text & Sprache(5, Sprachspalte) & "        " & _
								 Space("                       ".Length - Sprache(5, Sprachspalte).Length - Sprache(6, Sprachspalte).Length - 1) & "Qt kW   VAC      ph. "
				lblErgebnisTitel.Text = lblErgebnisTitel.Text & Sprache(11, Sprachspalte) & Space("Luft ".Length - Sprache(11, Sprachspalte).Length) & " Pa  ta °C"
				' Water boxes and the air outlet box are hidden for electric heaters. Suchen then
				' runs in capacity mode with the 1 K placeholder rise.
				txtTempWasserAus.Visible = False
				txtTempWasserEin.Visible = False
				lblTempWasserAus.Visible = False
				lblTempWasserEin.Visible = False
				txtTempLuftAus.Visible = False
				pbEL.Visible = True
				pbWL.Visible = False
				pbWT.Visible = False
			Case Else
				lblErgebnisTitel.Text = Sprache(4, Sprachspalte) & Space("Typ     ".Length - Sprache(4, Sprachspalte).Length)
				lblErgebnisTitel.Text = lblErgebnisTitel.Text & Sprache(5, Sprachspalte) & "/" & Sprache(6, Sprachspalte) & Space("Größe/Fläche           ".Length - Sprache(5, Sprachspalte).Length - Sprache(6, Sprachspalte).Length - 1) & "Qt kW   H2O kg/h kPa "
				lblErgebnisTitel.Text = lblErgebnisTitel.Text & Sprache(11, Sprachspalte) & Space("Luft ".Length - Sprache(11, Sprachspalte).Length) & " Pa  ta °C"
				txtTempWasserAus.Visible = True
				txtTempWasserEin.Visible = True
				lblTempWasserAus.Visible = True
				lblTempWasserEin.Visible = True
				txtTempLuftAus.Visible = True
				pbEL.Visible = False
				pbWL.Visible = False
				pbWT.Visible = True
		End Select
	End Sub
	Private Sub txtVolumenstrom_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVolumenstrom.TextChanged
		Textaenderung(txtVolumenstrom.Text)
	End Sub
	Private Sub txtVorgabenDruckverlust_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVorgabenDruckverlust.TextChanged
		Textaenderung(txtVorgabenDruckverlust.Text)
	End Sub
	Private Sub txtVorgabenLeistung_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVorgabenLeistung.TextChanged
		Textaenderung(txtVorgabenLeistung.Text)
	End Sub
	Private Sub txtTempLuftAus_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTempLuftAus.TextChanged
		If txtVorgabenLeistung.Text = "" Then txtVorgabenLeistung.Text = "0"
		Textaenderung(txtTempLuftAus.Text)
	End Sub
	Private Sub txtTempLuftEin_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTempLuftEin.TextChanged
		Textaenderung(txtTempLuftEin.Text)
	End Sub
	Private Sub txtTempWasserAus_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTempWasserAus.TextChanged
		Textaenderung(txtTempWasserAus.Text)
	End Sub
	Private Sub txtTempWasserEin_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTempWasserEin.TextChanged
		Textaenderung(txtTempWasserEin.Text)
	End Sub
	''' <summary>
	''' The selected index is also the Ergebnisliste index, because rows and records are built in
	''' the same order. The first two characters of a record are its type.
	''' </summary>
	Private Sub ErgebnisTabelle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ErgebnisTabelle.SelectedIndexChanged
		If ErgebnisTabelle.SelectedIndex > -1 Then
			Dim Produkt As Object = Ergebnisliste(ErgebnisTabelle.SelectedIndex).Split(";")
			Select Case Ergebnisliste(ErgebnisTabelle.SelectedIndex).Substring(0, 2)
				Case "EL"

					lblErgebnisTitel.Text = Sprache(4, Sprachspalte) & Space("Typ     ".Length - Sprache(4, Sprachspalte).Length)
					lblErgebnisTitel.Text = lblErgebnisTitel.Text & Sprache(5, Sprachspalte) & "        " & _
							 Space("                       ".Length - Sprache(5, Sprachspalte).Length - Sprache(6, Sprachspalte).Length - 1) & "Qt kW   VAC      ph. "
					lblErgebnisTitel.Text = lblErgebnisTitel.Text & Sprache(11, Sprachspalte) & Space("Luft ".Length - Sprache(11, Sprachspalte).Length) & " Pa  ta °C"
					' The EL description replaces any earlier text. The lines below append maker,
					' series and size, capacity with voltage and phases, and the air loss.
					txtErgebnisBeschreibung.Text = Sprache(20, Sprachspalte)
					grpTempWasser.Visible = False
					txtTempWasserAus.Visible = False
					txtTempWasserEin.Visible = False
					lblTempWasserAus.Visible = False
					lblTempWasserEin.Visible = False
					txtTempLuftAus.Visible = False
					pbEL.Visible = True
					pbWL.Visible = False
					pbWT.Visible = False
					txtErgebnisBeschreibung.Text = txtErgebnisBeschreibung.Text & Environment.NewLine
					txtErgebnisBeschreibung.Text = txtErgebnisBeschreibung.Text & Sprache(3, Sprachspalte) & ": " & "FENTARIO" & Environment.NewLine
					txtErgebnisBeschreibung.Text = txtErgebnisBeschreibung.Text & Sprache(4, Sprachspalte) & ": " & Produkt(0) & "  " & Sprache(5, Sprachspalte) & ": " & Produkt(1) & Environment.NewLine
					' Produkt(4) and Produkt(5) hold voltage and phase count for EL records, and
					' Produkt(7) is the capped air outlet temperature.
					txtErgebnisBeschreibung.Text = txtErgebnisBeschreibung.Text & Sprache(7, Sprachspalte) & ": " & Produkt(3) & " kW (" & Produkt(4) & " V AC/ " _
			 & Produkt(5) & "ph., " & Sprache(11, Sprachspalte) & " " & txtTempLuftEin.Text & "/" & Produkt(7) & "°C)" & Environment.NewLine

					txtErgebnisBeschreibung.Text = txtErgebnisBeschreibung.Text & Sprache(11, Sprachspalte) & " " & Sprache(9, Sprachspalte) & ": " _
			& Produkt(6) & " Pa(" & txtVolumenstrom.Text & " m³/h)" & Environment.NewLine

				Case Else
					lblErgebnisTitel.Text = Sprache(4, Sprachspalte) & Space("Typ     ".Length - Sprache(4, Sprachspalte).Length)
					lblErgebnisTitel.Text = lblErgebnisTitel.Text & Sprache(5, Sprachspalte) & "/" & Sprache(6, Sprachspalte) & Space("Größe/Fläche           ".Length - Sprache(5, Sprachspalte).Length - Sprache(6, Sprachspalte).Length - 1) & "Qt kW   H2O kg/h kPa "
					lblErgebnisTitel.Text = lblErgebnisTitel.Text & Sprache(11, Sprachspalte) & Space("Luft ".Length - Sprache(11, Sprachspalte).Length) & " Pa  ta °C"
					grpTempWasser.Visible = True
					txtTempWasserAus.Visible = True
					lblTempWasserAus.Visible = True
					txtTempWasserEin.Visible = True
					lblTempWasserEin.Visible = True
					' Restores the mode of the air outlet box from the capacity box, because an EL
					' selection may have hidden it.
					If Zahl(txtVorgabenLeistung.Text) > 0 Then
						txtTempLuftAus.Visible = False
					Else
						txtTempLuftAus.Visible = True
					End If
					' Every TVJ size string contains "00x" because all its widths are whole
					' hundreds. No shown TVZ or WL record does, so this picks the TVJ description.
					If Ergebnisliste(ErgebnisTabelle.SelectedIndex).IndexOf("00x") > -1 Then
						pbEL.Visible = False
						pbWL.Visible = False
						pbWT.Visible = True
						txtErgebnisBeschreibung.Text = Sprache(1, Sprachspalte)
					ElseIf Ergebnisliste(ErgebnisTabelle.SelectedIndex).Substring(0, 2) = "WL" Then
						pbEL.Visible = False
						pbWL.Visible = True
						pbWT.Visible = False
						txtErgebnisBeschreibung.Text = Sprache(2, Sprachspalte)
					Else
						pbEL.Visible = False
						pbWL.Visible = False
						pbWT.Visible = True
						txtErgebnisBeschreibung.Text = Sprache(0, Sprachspalte)
					End If
					txtErgebnisBeschreibung.Text = txtErgebnisBeschreibung.Text & Environment.NewLine
					txtErgebnisBeschreibung.Text = txtErgebnisBeschreibung.Text & Sprache(3, Sprachspalte) & ": " & "FENTARIO" & Environment.NewLine

					txtErgebnisBeschreibung.Text = txtErgebnisBeschreibung.Text & Sprache(4, Sprachspalte) & ": " & Produkt(0) & "  " & Sprache(5, Sprachspalte) & ": " & Produkt(1) & Environment.NewLine
					' The empty Then branch skips the dimensions line for WL, whose third field
					' holds only dashes.
					If Ergebnisliste(ErgebnisTabelle.SelectedIndex).Substring(0, 2) = "WL" Then
					Else
						txtErgebnisBeschreibung.Text = txtErgebnisBeschreibung.Text & Sprache(6, Sprachspalte) & ": " & Produkt(2) & " mm" & Environment.NewLine
					End If
					' Mixes the current box values (water inlet and outlet, air inlet) with the
					' outlet temperature stored in the record.
					txtErgebnisBeschreibung.Text = txtErgebnisBeschreibung.Text & Sprache(7, Sprachspalte) & ": " & Produkt(3) & " kW (" & Sprache(10, Sprachspalte) & " " & txtTempWasserEin.Text & "/" & txtTempWasserAus.Text & "°C, " & Sprache(11, Sprachspalte) & " " & txtTempLuftEin.Text & "/" & Produkt(7) & "°C)" & Environment.NewLine
					txtErgebnisBeschreibung.Text = txtErgebnisBeschreibung.Text & Sprache(10, Sprachspalte) & " " & Sprache(8, Sprachspalte) & ": " & Produkt(4) & " kg/h   " & Sprache(9, Sprachspalte) & ": " & Produkt(5) & " kPa" & Environment.NewLine

					txtErgebnisBeschreibung.Text = txtErgebnisBeschreibung.Text & Sprache(11, Sprachspalte) & " " & Sprache(9, Sprachspalte) & ": " _
			& Produkt(6) & " Pa(" & txtVolumenstrom.Text & " m³/h)" & Environment.NewLine
			End Select
			' The description now belongs to the current results, so copying is offered again.
			bKopieren.Visible = True
		End If
	End Sub
	''' <summary>
	''' End stops the process at once, without the normal closing of the form.
	''' </summary>
	Private Sub bEnde_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bEnde.Click
		End
	End Sub
	Private Sub bKopieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bKopieren.Click
		' The text is selected only for the duration of the copy and deselected right after, so
		' the box looks unchanged.
		txtErgebnisBeschreibung.SelectAll()
		Clipboard.SetText(txtErgebnisBeschreibung.Text)
		txtErgebnisBeschreibung.Select(0, 0)
	End Sub
	Private Function RhoL(ByVal t As Double) As Double
		' Air density as a cubic in t (°C). At 0 it returns 1.29229, air density in kg/m³.
		Return 1.29229 - 0.0046259 * t + 0.000013684 * t ^ 2.0 - 0.0000000211465 * t ^ 3.0
	End Function
	Private Function EtaL(ByVal t As Double) As Double
		' Dynamic viscosity of air. The polynomial is divided by 100000, so at 0 °C it gives
		' 1.719e-5 Pa·s.
		Return ((1.71912 + 0.00525167 * t - 0.00000928176 * t ^ 2.0 + 0.000000023723 * t ^ 3.0)) / 100000
	End Function
	Private Function cL(ByVal t As Double) As Double
		' Specific heat of air in kJ/(kg·K), 1.00377 at 0 °C. Qluft uses a fixed 1004 instead.
		Return 1.00377 + 0.0000514475 * t + 0.0000000305944 * t ^ 2.0
	End Function
	Private Function nueL(ByVal t As Double) As Double
		' Kinematic viscosity η/ρ. At 0 °C: 1.719e-5/1.292 ≈ 1.33e-5 m²/s.
		Return EtaL(t) / RhoL(t)
	End Function
	Private Function LambL(ByVal t As Double) As Double
		' Thermal conductivity of air, 0.0243 W/(m·K) at 0 °C.
		Return 0.02428491 + 0.0000700967 * t + 0.00000001019813 * t ^ 2.0
	End Function
	Private Function RhoW(ByVal t As Double) As Double
		' Water density as a quartic in t. At 20 °C it gives about 998.2 kg/m³.
		Return 999.845 + 0.04905657 * t - 0.0074228 * t ^ 2 + 0.0000404304 * t ^ 3 - 0.000000126151 * t ^ 4
	End Function
	Private Function EtaW(ByVal t As Double) As Double
		' Water viscosity. The quintic is divided by 10000: at 20 °C it gives 9.95, so the result
		' is about 9.95e-4 Pa·s.
		Return ((17.86225 - 0.61018 * t + 0.014451 * t ^ 2.0 - 0.00021935 * t ^ 3.0 + 0.00000180699 * t ^ 4.0 - 0.0000000060071 * t ^ 5.0)) / 10000
	End Function
	Private Function cW(ByVal t As Double) As Double
		' Specific heat of water in kJ/(kg·K), about 4.184 at 20 °C. The Q functions multiply it
		' by 1000 to get J.
		Return 4.2168 - 0.0027299 * t + 0.000067084 * t ^ 2 - 0.000000680497 * t ^ 3 + 0.0000000028497 * t ^ 4
	End Function
	Private Function nueW(ByVal t As Double) As Double
		Return EtaW(t) / RhoW(t)
	End Function
	Private Function LambW(ByVal t As Double) As Double
		' Thermal conductivity of water, 0.5506 W/(m·K) at 0 °C.
		Return 0.5506 + 0.00276877 * t - 0.000023929 * t ^ 2.0 + 0.000000095774 * t ^ 3.0
	End Function
	Private Function DPturbW(ByVal di As Double, ByVal l As Double, ByVal VolFlow As Double, ByVal t As Double, ByVal Zeta As Double, ByVal Ai As Double) As Double
		' Turbulent pipe loss in Pa: the Blasius factor 0.3164/Re^0.25 times l/di, plus the single
		' loss Zeta, times the dynamic pressure ρ/2·w². An Ai of 0 means a round pipe of diameter
		' di.
		Return ((0.3164 / (ReW(VolFlow, di, t, Ai)) ^ 0.25 * l / di + Zeta) * (RhoW(t) / 2) * Wassergesch(VolFlow, di, Ai) ^ 2)
	End Function
	Private Function DPlamW(ByVal di As Double, ByVal l As Double, ByVal VolFlow As Double, ByVal t As Double, ByVal Zeta As Double, ByVal Ai As Double) As Double
		' Laminar form of the same loss, with the friction factor 64/Re.
		Return ((64 / (ReW(VolFlow, di, t, Ai)) * l / di + Zeta) * (RhoW(t) / 2) * Wassergesch(VolFlow, di, Ai) ^ 2)
	End Function
	Private Function Wassergesch(ByVal VolFlow As Double, ByVal di As Double, ByVal Ai As Double) As Double
		' An area of 0 is replaced by the circular area of di, so callers may pass 0 for round
		' tubes.
		If Ai = 0 Then Ai = di ^ 2 * Math.PI / 4
		' VolFlow /3600/1000 turns l/h into m³/s. 360 l/h through di = 0.01 m (7.854e-5 m²) gives
		' 1.27 m/s.
		Return (VolFlow / 3600 / 1000 / Ai)
	End Function
	Private Function ReW(ByVal VolFlow As Double, ByVal di As Double, ByVal t As Double, ByVal Ai As Double) As Double
		If Ai = 0 Then Ai = di ^ 2 * Math.PI / 4
		' Reynolds number w·di/ν, with the water viscosity taken at t.
		Return (Wassergesch(VolFlow, di, Ai) * di / nueW(t))
	End Function
	Private Function Qwasser(ByVal VolFlow As Double, ByVal tvor As Double, ByVal trueck As Double) As Double
		' Same formula as Qvwasser, in W. Density is taken at the mean temperature and cW at
		' (trueck - tvor)/2. The result is negative when the return is colder than the supply.
		Return VolFlow * RhoW((trueck + tvor) / 2) / 3600 / 1000 * cW((trueck - tvor) / 2) * 1000 * (trueck - tvor)
	End Function
	Private Function Qvwasser(ByVal VolFlow As Double, ByVal tvor As Double, ByVal trueck As Double) As Double ' W
		Return VolFlow * RhoW((trueck + tvor) / 2) / 3600 / 1000 * cW((trueck - tvor) / 2) * 1000 * (trueck - tvor)
	End Function
	Private Function Qmwasser(ByVal MassFlow As Double, ByVal tvor As Double, ByVal trueck As Double) As Double
		' For a mass flow in kg/h: /3600 gives kg/s, and cW × 1000 gives J/(kg·K), so the result
		' is in W.
		Return MassFlow / 3600 * cW((trueck - tvor) / 2) * 1000 * (trueck - tvor)
	End Function
	Private Function Qluft(ByVal VolFlowL As Double, ByVal tzu As Double, ByVal tabl As Double) As Double
		' Air heat flow in W with a fixed 1004 J/(kg·K). 1000 m³/h from 20 to 30 °C: 1000 × 1.185
		' × 1004 × 10/3600 ≈ 3305 W.
		Return VolFlowL * RhoL((tzu + tabl) / 2) * 1004 * (tabl - tzu) / 3600
	End Function
	Private Function Luftgesch(ByVal VolFlowL As Double, ByVal di As Double, ByVal Ai As Double) As Double
		If Ai = 0 Then Ai = di ^ 2 * Math.PI / 4
		' VolFlowL in m³/h becomes m/s over the area. A 0 area is replaced by the circle of di.
		Return (VolFlowL / 3600 / Ai)
	End Function
	Private Function ReL(ByVal VolFlowL As Double, ByVal di As Double, ByVal t As Double, ByVal Ai As Double) As Double
		If Ai = 0 Then Ai = di ^ 2 * Math.PI / 4
		' Reynolds number of air, using the kinematic viscosity at t and di as the length.
		Return (Luftgesch(VolFlowL, di, Ai) * di / nueL(t))
	End Function
End Class
