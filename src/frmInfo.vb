''' <summary>
''' Shows help texts in one text box, txtInfo, chosen by seven buttons. Each click handler calls one
''' private method that builds its text from string pieces and replaces txtInfo.Text as a whole, so
''' only the last chosen topic is visible and no state carries over between clicks. Long paragraphs
''' go through BreakString, which inserts a line break at a space once a line reaches about 75
''' characters; headings, tabbed menu lines and closing lines are appended as written. Paragraph
''' breaks use Environment.NewLine, the same sequence BreakString inserts, so both kinds of break
''' render alike. The order of the pieces in each final concatenation, not the order or numbering of
''' the variables, decides the order in which the text appears.
''' </summary>
Public Class frmInfo

   ''' <summary>
   ''' Each of the seven button handlers only delegates to one text builder. They share no state, so
   ''' the buttons can be clicked in any order and any number of times, and each click rebuilds its
   ''' text from scratch.
   ''' </summary>
   Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
      txtAllgemein()
   End Sub
   Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
      txtTheorie()
   End Sub
   ''' <summary>
   ''' Buttons 3 to 6 each show one short rhythm description. txtKoerperlich, txtSeelisch,
   ''' txtGeistig and txtSpirituell all build it the same way: an unwrapped heading followed by one
   ''' wrapped paragraph.
   ''' </summary>
   Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
      txtKoerperlich()
   End Sub
   Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
      txtSeelisch()
   End Sub

   Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
      txtGeistig()
   End Sub

   Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
      txtSpirituell()
   End Sub

   ''' <summary>
   ''' Shows the about text, which is the only topic whose last piece is not wrapped.
   ''' </summary>
   Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
      txtInfoUeber()
   End Sub

   ''' <summary>
   ''' Wraps greedily at spaces, so the width is a minimum rather than a maximum. Each cut is made
   ''' at the first space at or after position approxLineWidth, so every line except the last is at
   ''' least that long plus the rest of its word. Example with width 10 and "aaaa bbbb cccc dddd"
   ''' (19 chars): the first space at or after index 10 is at 14, so "aaaa bbbb cccc" becomes a
   ''' line, that space is dropped, and "dddd" (4 chars) ends the loop and is appended.
   ''' </summary>
   Private Function BreakString(theString As String, approxLineWidth As Integer) As String
      ' Collects the finished lines, each already followed by a line break; the unbroken rest is
      ' added on return.
      Dim newString As String = ""
      ' The loop only runs while the rest is longer than the width. Input of that length or
      ' shorter, including an empty string, therefore comes back unchanged, which is why short
      ' headings can be passed through without effect.
      While theString.Length > approxLineWidth
         ' approxLineWidth is always a valid start index here, because the loop condition
         ' guarantees the string is longer than it. Existing line breaks do not reset the count,
         ' since only spaces are searched for.
         Dim index As Integer = theString.IndexOf(" "c, approxLineWidth)
         ' No space remains at or beyond the width, so the rest, however long, is returned as one
         ' line rather than cut inside a word.
         If index = -1 Then
            Return newString & theString
         Else
            ' The space found at index is neither kept at the end of this line nor carried to the
            ' next one.
            newString &= theString.Substring(0, index) & System.Environment.NewLine
            ' Skipping index + 1 drops exactly one space, so a second consecutive space would
            ' become the first character of the next line.
            theString = theString.Substring(index + 1)
         End If
      End While
      ' Reached once the rest fits within the width; it becomes the last line and gets no break of
      ' its own beyond what the input already carried.
      Return newString & theString
   End Function

   ''' <summary>
   ''' Every call to BreakString in this class uses this overload, so all topics wrap at the same
   ''' width of 75 characters.
   ''' </summary>
   Private Function BreakString(theString As String) As String
      Return BreakString(theString, 75)
   End Function
   'Allgemeine Information anzeigen
   Private Sub txtAllgemein()
      ' Headings end in a single line break and are never wrapped, so each sits directly above its
      ' paragraph.
      Dim strAllgemein As String = "Ermitteln des Biorhythmus" & System.Environment.NewLine
      ' Body paragraphs end in two line breaks, which leaves a blank line before the next heading.
      ' These trailing breaks survive wrapping because no space follows them, so they stay in the
      ' last segment.
      Dim strInfo1 As String = "Alles was Sie zu tun haben ist: Geben Sie im Feld Geburtstag Ihr Geburtsdatum ein. Wenn Sie START anklicken, wird Ihr Biorhythmus ermittelt und die Grafik dargestellt bzw. " & _
      "aktualisiert." & _
      System.Environment.NewLine & System.Environment.NewLine
      Dim strInfoDatum As String = "Eingabe des Datums" & System.Environment.NewLine
      ' The & _ continuations only join literal pieces into one string. The spaces between words
      ' that fall across two pieces must therefore sit inside the literals, because BreakString
      ' can only break where a space is.
      Dim strInfo2 As String = "Im Feld Datum wird das aktuelle Systemdatum automatisch übernommem. Sie können jedoch auch ein anderes Datum eingeben. Das Datum muss größer als der Geburtstag " & _
      "sein, sonst erfogt die Meldung: Eingabefehler! Unvollständige Angaben führen zur Meldung: Kein gültiges Datum!" & System.Environment.NewLine & System.Environment.NewLine
      Dim strInfoGrafik As String = "Die Grafik" & System.Environment.NewLine
      ' This paragraph spans four literal pieces. BreakString sees the joined result as one run,
      ' so its breaks can fall anywhere across the piece boundaries.
      Dim strInfo3 As String = "Die Grafik besteht aus einem Koordinatensystem und 4 Kurven, so daß der Verlauf Ihres Biorhythmus für eine bestimmte Anzahl von Tagen dargestellt wird. Die grüne Kurve zeigt ihren physischen Rhythmus,  " & _
      "die blaue Kurve ihren emotionellen Rhythmus und die rote Kurve Ihren intelektuellen Rhythmus. Die pinkfarbene Kurve beschreibt die Spirituelle- oder Feinsinnkurve. Im oberen Bereich werden noch " & _
      "einmal die Daten für welche die Berechnung erfolgt ist angezeigt. Im Bereich Zeitspanne wird die Anzahl in Jahren, Monaten und Tagen angezeigt. Die Tageszahl entspricht der Anzahl der verstrichenen " & _
      "Tage zwischen der Geburt und dem Vergleichsdatum." & System.Environment.NewLine & System.Environment.NewLine
      ' Unlike the other headings, this one ends in two breaks, which puts a blank line between it
      ' and the menu list below.
      Dim strInfoMaus As String = "Betätigung der rechten Maustaste im Diagramm:" & System.Environment.NewLine & System.Environment.NewLine
      ' The menu lines are not wrapped. Each pairs a label with a description separated by tabs,
      ' and the tab count shrinks as the label grows: three after "Copy: ", one after "Show Point
      ' Values: ".
      Dim strCopy As String = "Copy: " & vbTab & vbTab & vbTab & "Die Grafik wird in die Zwischenablage kopiert." & System.Environment.NewLine
      Dim strSave As String = "Save Item As...: " & vbTab & vbTab & "Die Grafik wird gespeichert." & System.Environment.NewLine
      Dim strPageSetup As String = "Page Setup...: " & vbTab & vbTab & "Seite für den Drucker einrichten." & System.Environment.NewLine
      Dim strPrint As String = "Print...: " & vbTab & vbTab & vbTab & "Die Grafik ausdrucken." & System.Environment.NewLine
      Dim strShow As String = "Show Point Values: " & vbTab & "X- und Y-Koordinaten in der Grafik anzeigen." & System.Environment.NewLine
      Dim strUnZoom As String = "Un-Zoom: " & vbTab & vbTab & "Zoombereich rückgängig" & System.Environment.NewLine
      Dim strUndo As String = "Undo All Zoom/Pan: " & vbTab & "Gesamter Grafikbereich darstellen" & System.Environment.NewLine
      Dim strSetScale As String = "Set Scale to Default: " & vbTab & "Standartwerte für den Grafikbereich setzen." & System.Environment.NewLine
      ' Only the three body paragraphs are wrapped; the headings and tabbed menu lines are used
      ' exactly as written.
      strInfo1 = BreakString(strInfo1)
      strInfo2 = BreakString(strInfo2)
      strInfo3 = BreakString(strInfo3)
      ' Assigning Text replaces whatever topic was shown before. The operands alternate each
      ' heading with its paragraph and end with the menu list, whose last line also ends in a
      ' break.
      txtInfo.Text = strAllgemein & strInfo1 & strInfoDatum & strInfo2 & _
      strInfoGrafik & strInfo3 & strInfoMaus & _
      strCopy & strSave & strPageSetup & strPrint & _
      strShow & strUnZoom & strUndo & strSetScale
   End Sub
   'Theoretische Informationen anzeigen
   Private Sub txtTheorie()
      ' Each variable declared here without a value is assigned further down before it is used;
      ' the remaining pieces are declared where they are assigned. Which group a piece belongs to
      ' has no effect on the output.
      Dim strTheorie2_1 As String
      Dim strTheorie3_1 As String
      Dim strTheorie3_2 As String
      Dim strTheorie3_4 As String
      Dim strTheorie3_2_1 As String
      Dim strTheorie4_1 As String
      Dim strTheorie4_2 As String
      Dim strTheorie4_3 As String
      Dim strTheorie5 As String
      Dim strTheorie5_1 As String
      Dim strTheorie5_2 As String
      Dim strTheorie5_3 As String
      Dim strTheorie6 As String
      Dim strTheorie6_1_1 As String
      Dim strTheorie7 As String
      Dim strTheorie7_2_1 As String
      Dim strTheorie7_4_1 As String

      '1. theorie  p1 + p1_1
      Dim strTitel As String = "Biorhythmus: Die unerbittliche innere Uhr!" & System.Environment.NewLine
      ' Paragraph pieces end in two line breaks and headings in one, the same convention as in
      ' txtAllgemein.
      Dim strTheorie1_1 As String = "Wir machen die Nacht zum Tag, arbeiten zu früh oder zu spät, gönnen uns keine Pausen. Auf Dauer aber lässt sich der ""Biorhythmus"" nicht ignorieren und der Kampf gegen den Schlaf nicht gewinnen. Die körperlichen Folgen sind katastrophal." & _
      System.Environment.NewLine & System.Environment.NewLine

      '2. theorie p2 + p2_1
      strTheorie2_1 = "Im Maschinentakt der High-Tech-Welt ist der Mensch zum Risikofaktor Nummer eins geworden. Produktionsstätten und Kraftwerke laufen rund um die Uhr, Tag und Nacht verteilen Züge, Lastwagen, Schiffe und Flugzeuge " & _
      "Waren und Manager ""just in time"" rund um den Globus. Der menschliche Organismus kann mit dem Tempo nicht mithalten. So nimmt er sich einfach seine Pause - und schickt Menschen in den Schlaf." & _
      System.Environment.NewLine & System.Environment.NewLine


      '3. Theorie p3 + p3_1 + p3_2
      'p3
      Dim strTheorie3 As String = "Unsere Nonstop-Gesellschaft liegt auf Kollisionskurs mit unserer ""inneren Uhr"". Denn bei allen Kreaturen bis hinab zum Einzeller hat jede Körperfunktion - Leistung, Stimmung, Müdigkeit - Hochphasen und Tiefs, die sich beim Menschen innerhalb von 24 Stunden, " & _
      "aber auch in Monaten oder Jahren wiederholen. ""Alles Leben unterliegt einem Zyklus von Ruhe und Aktivität"", sagt der Chronobiologe Scott Campbell von der Cornell University im US-Bundesstaat New York." & _
      System.Environment.NewLine & System.Environment.NewLine
      'P3_1
      strTheorie3_1 = "© Peter Ginter" & "Bildunterschrift: Anschluss verpasst, Flug gestrichen, wegen Überbuchung auf morgen vertröstet. Moderne Mobilität schafft sich ihren speziellen ÄrgerDie Zeit des großen Gähnens Wie eine Uhr haben auch wir Zeiger, die " & _
      "zu bestimmten Zeiten auf Wachheit und Leistung stehen, zu anderen auf Passivität und unüberwindbarer Müdigkeit. Chronobiologen, die Erforscher der vitalen Zeitrhythmen, warnen daher: Je mehr wir diese " & _
      "innere Uhr missachten, um so häufiger werden Krankheiten und soziale Konflikte sein, und um so öfter wird es zu Katastrophen kommen. Die meisten großen technischen Desaster der letzten Jahre gehen auf " & _
      "das Konto übermüdeten Personals, meint der Regensburger Schlafforscher Jürgen Zulley: Übermüdung als Unfallursache wird unterschätzt. Seine alarmierende Untersuchung von Unfällen auf bayerischen " & _
      "Autobahnen zeigt: Müdigkeit verursacht zwei Drittel aller Karambolagen. Zu zwei Zeiten ist es auf den Straßen besonders gefährlich: in den frühen Morgenstunden und am Nachmittag gegen zwei Uhr. Dann kracht " & _
      "es fast sechsmal so oft wie sonst. Denn zu diesen Zeiten überfällt uns mit Macht das Ruhebedürfnis des Körpers." & System.Environment.NewLine & System.Environment.NewLine
      ' This short heading keeps its single break and is not wrapped. In the final text it comes
      ' right after strTheorie3_1, and strTheorie3_2_1 appears much later despite the similar
      ' name.
      strTheorie3_2 = "Der Mensch lebt in einem konstanten Rhythmus." & System.Environment.NewLine
      Dim strTheorie3_3 As String = "Wie dessen innere Uhr tickt, beginnen die Zeitforscher erst in jüngster Zeit zu entschlüsseln. Zwar war dem französischen Astronomen Jean Jacques d'Ortous de Mairan im Jahre 1729 aufgefallen, dass " & _
      "Mimosen ihre Blätter unabhängig vom Sonnenlicht öffnen und schließen. Doch erst als in den sechziger Jahren Forscher am damaligen Max-Planck-Institut für Verhaltensphysiologie im bayerischen Andechs Freiwillige " & _
      "wochenlang in einem ""Bunker"" isolierten, kam heraus, dass auch der Mensch in einem konstanten Rhythmus lebt. Die Periode seiner wichtigsten inneren Uhr ist zirkadian - etwa einen Tag lang. Dieser Rhythmus bestimmt " & _
      "menschliches Verhalten auch dann, wenn keine äußeren Zeitgeber vorhanden sind. Auch ohne zu wissen, wie spät es ist, standen die Andechser Versuchspersonen auf, nahmen ihre Mahlzeiten ein und legten sich - freilich " & _
      "ohne Mittagsnickerchen - schlafen." & System.Environment.NewLine & System.Environment.NewLine
      ' In the output this heading comes right before strTheorie3_5.
      strTheorie3_4 = "16 Stunden Schlaf am Stück." & System.Environment.NewLine
      Dim strTheorie3_5 As String = "Zunächst überraschte, dass die Probanden immer etwas länger aufblieben und immer später das Licht einschalteten - eine Schlaf-Wach-Periode dauerte im Schnitt 25 Stunden. Jürgen Zulley und Martin Moore-Ede, " & _
      "einer der Spezialisten der Chronobiologie an der Harvard University im amerikanischen Boston, erinnern sich: Manche Kandidaten glitten sogar in 50-Stunden-Tage hinein, in denen sie 16 Stunden hintereinander " & _
      "schliefen - wir dachten schon, sie lägen im Koma. Sie hatten am Ende des Versuchs ganze Wochen verloren." & System.Environment.NewLine & System.Environment.NewLine
      'P3_2
      strTheorie3_2_1 = "Erst als die Forscher ihren Versuchspersonen nicht nur den ""Nachtschlaf"", sondern auch Schlafpausen zwischendurch erlaubten, stellte sich ein 24-Stunden-Rhythmus ein. Dieser ist in zwei Zwölf-Stunden-Perioden " & _
      "aufgeteilt, mit jeweils einer ""Ruhephase"", in der es den Körper machtvoll nach Schlaf verlangt: in der Nacht und am frühen Nachmittag. ""Das Nickerchen"", so Jürgen Zulley, ""gehört offenkundig zu unserer biologischen " & _
      "Ausstattung.""" & System.Environment.NewLine & System.Environment.NewLine
      ' Heading shown before strTheorie3_7; it is not wrapped.
      Dim strTheorie3_6 As String = "Tageshochs und Tagestiefs." & System.Environment.NewLine
      Dim strTheorie3_7 As String = "Studien, bei denen Freiwillige nichts tun mussten als 60 Stunden hintereinander im Bett zu liegen, enthüllten einen zweiten Rhythmus: Alle vier Stunden überfiel die Probanden ein herrisches Schlafbedürfnis - " & _
      """ein Zyklus wie bei Babys oder Tieren"", sagt Zulley. Die Einnickzeiten fallen genau mit den gefürchteten Tagestiefs zusammen: mittags um zwei, abends um sechs und morgens um zehn, zur Zeit der ersten Kaffeepause. " & _
      "Daneben pendeln wir noch um einen dritten, einen 90-Minuten-Zyklus: So lange hält man es am Schreibtisch maximal aus ohne aufzustehen, so lange dauert es, bis alle Schlafphasen eines Zyklus durchlaufen sind. " & _
      "Fast jede Körperfunktion pulsiert im eigenen Rhythmus. Frühmorgens etwa aktivieren Neurotransmitter wie Adrenalin und Hormone wie Cortisol den Körper für den Wachzustand. Die Höhe manches Enzym-Spiegels " & _
      "schwankt im Laufe von 24 Stunden um 400 Prozent." & System.Environment.NewLine & System.Environment.NewLine

      '4. Theorie p4 + p4_1 + p4_2 + p4_3 + p4_4
      'P4
      strTheorie4_3 = "© Peter Ginter" & "Bildunterschrift: Da kann der Tag noch so dynamich beginnen, am frühen Nachmittag sinken Konzentration und Körpertemperatur auf den Tiefpunkt. Morgens besser nicht zum Zahnarzt gehen. Aus diesem " & _
      "Grunde verändert sich etwa auch unsere Fähigkeit, Alkohol abzubauen, im Laufe des Tages. Frauen nüchtern nachmittags um drei am schnellsten aus, Männer morgens um sieben. Auch Organe wie die Nieren, aber auch das " & _
      "gesamte Immunsystem unterliegen einem deutlichen Tagesrhythmus. Fieber setzt bei bakteriellen Infektionen meist vormittags, bei Viruserkrankungen dagegen am frühen Abend ein. Herzinfarkte häufen sich morgens, wenn der Blutdruck " & _
      "sich wie üblich erhöht, Schlaganfälle strecken ihre Opfer vornehmlich im Dunkeln nieder. Unsere Sensibilität fluktuiert ebenfalls: Unter Zahnschmerzen leiden wir frühmorgens viermal so stark wie am Nachmittag. Andere " & _
      "Zyklen wie die Monatsblutung der Frauen oder unsere jährliche Leistungskurve schwanken, auch ohne dass wir uns solcher Änderungen bewußt werden. Sogar der Tod hält sich an einen bestimmten Takt. Der Exitus tritt " & _
      "beim Menschen häufiger im ersten Morgengrauen und kurz nach Mittag ein." & System.Environment.NewLine & System.Environment.NewLine
      'P4_1
      strTheorie4_1 = "Mal heiß, mal kalt." & System.Environment.NewLine
      ' In the output this paragraph follows the heading strTheorie4_1. strTheorie4_3, defined
      ' above, is shown before that heading, so the numbers in the names do not give the display
      ' order.
      Dim strTheorie4 As String = "Schlafes Bruder sucht den Menschen also zu den gleichen Zeiten heim wie der erquickende Schlummer - wenn sich unser Stoffwechsel verlangsamt und die Körpertemperatur am tiefsten ist. Diese schwankt im Laufe des Tages " & _
      "um bis zu einem halben Grad. Je schneller der Stoffwechsel, desto leistungsfähiger der gesunde Mensch. Am frühen Morgen erhöhen sich Temperatur und Konzentration stetig, sinken dann aber wieder am frühen Nachmittag: " & _
      "Genau dann packt uns am Schreibtisch oder am Steuer das große Gähnen. Nach einer weiteren Erwärmung am Nachmittag fällt die Temperatur wieder rapide. ""Danach setzt das Schlafbedürfnis ein"", erklärt Scott Campbell. " & _
      "Wenn der Körper am kältesten ist - in den toten Nachtstunden gegen drei Uhr früh -, quält Müdigkeit einen Schichtarbeiter am schlimmsten." & System.Environment.NewLine & System.Environment.NewLine
      'P4_2
      strTheorie4_2 = "Gegen Zeitmissbrauch hilft kein Schlaf." & System.Environment.NewLine
      ' In the output this paragraph follows the heading strTheorie4_2.
      Dim strTheorie4_5 As String = "Das Diktat der inneren Uhr ist angeboren und unerbittlich. Morgentypen - die ""Lerchen"" - sind schon früh in Hochform, Abendmenschen - die ""Eulen"" - bekommen dann die Augen noch nicht auf, egal wieviel Kaffee sie in sich hineinschütten. Doch das biologische Uhrwerk befiehlt nicht nur, " & _
      "wann wir schlafen müssen, es bestimmt auch, wann Schlummern wenig bringt. Weil der Schlaf im Verlauf des 24-Stunden-Tages nur auf dem absteigenden Ast der Wärmekurve besonders erholsam ist, kann eine durchtanzte " & _
      "Nacht auch derjenige kaum wiedergutmachen, der bis nachmittags im Bett bleibt. Wie starr das physiologische Zeitschema ist, demonstriert der sogenannte Jet-lag: Bei einem Flug über mehrere Zeitzonen steht unsere Uhr plötzlich " & _
      "in der Mitte des hellen Tages auf Tiefschlaf. Geschäftsreisende oder Diplomaten sind dann mitunter völlig außer Gefecht gesetzt." & System.Environment.NewLine & System.Environment.NewLine

      '5.theorie p 5 + p5_1 + p5_2 + p5_3
      'P5
      strTheorie5 = "Im Fieberwahn scheint die Zeit zu rasen" & System.Environment.NewLine
      ' Follows the heading strTheorie5. Section five is displayed in the order 5, 5_7, 5_1, 5_2,
      ' 5_8, 5_3, 5_4.
      Dim strTheorie5_7 As String = "Pro Tag passt sich die innere Uhr etwa um eine Stunde der neuen Ortszeit an. Oft kommt es dabei jedoch zur ""internen Desynchronisation"": Dann koppelt sich der Schlaf-Wach-Rhythmus von den anderen ab: " & _
      "Man ist hundemüde, hat beispielsweise aber gleichzeitig einen Riesenappetit. Auf welchem Abschnitt der Temperaturkurve der Zeiger unseres physiologischen Chronometers gerade steht, entscheidet sogar darüber, " & _
      "mit welcher Geschwindigkeit die Welt an uns vorüberzieht. ""Je nach Körpertemperatur ticken wir unterschiedlich schnell"", sagt Scott Campbell. Das hat der amerikanische Psychologe Hudson Hoagland schon in den dreißiger Jahren festgestellt. Seine Frau, die mit hohem Fieber im Bett lag, beklagte sich, dass er sie lange allein ließ, auch wenn er nur kurz aus dem Zimmer gegangen war. Neugierig ließ Hoagland seine Frau die Dauer einer Minute schätzen: Nach 37 Sekunden war sie bereits um. Eine ""echte"" Minute kam der Fiebernden also subjektiv fast so lang vor wie zwei, die Zeit kroch für die Kranke um so langsamer, je heißer ihre Stirn war." & System.Environment.NewLine & System.Environment.NewLine
      'P5_1
      strTheorie5_1 = "© Peter Ginter" & "Bildunterschrift: Zweimal im Verlauf des Tages ist das Unfallrisiko auf den Straßen besonders hoch - in den ersten Morgenstunden und am frühen Nachmittag kracht es sechsmal so häufig wie zu anderen " & _
      "ZeitenJe älter man wird, desto schneller vergeht die Zeit Umgekehrt fliegen die Minuten, wenn wir relativ ""kühl"" sind. Darum auch vergeht der frühe Morgen schneller als der Nachmittag. Weil der Stoffwechsel mit " & _
      "zunehmendem Alter träger wird, scheint die Zeit immer schneller zu laufen, meint Campbell. Viele Menschen empfinden ihr 18. Lebensjahr als die Mitte ihres Lebens, gleichgültig, ob sie 40 oder schon 70 sind. " & _
      "Für ein Lebewesen gibt es offenbar keine objektive Zeit - das Zeitgefühl stellt sich über die Funktionen des Stoffwechsels selber her. Diesen wiederum beeinflusst auch der mit zunehmendem Alter spärlicher gebildete " & _
      "Botenstoff Dopamin: Je mehr davon ausgeschüttet wird, desto langsamer kriechen die Sekunden. Ein Dopaminstoß bewirkt vermutlich, dass in Extremsituationen wie bei einem Unfall alles in Zeitlupe abzulaufen scheint. " & _
      "Auch Drogen, die wie Kokain oder Amphetamin für ""Speed"" sorgen oder wie Haschisch die Zeit versteinern lassen, verändern offenbar den Haushalt des Botenstoffes." & System.Environment.NewLine & System.Environment.NewLine
      'p5_2
      strTheorie5_2 = "Die Taktgeber sitzen im Gehirn." & System.Environment.NewLine
      ' In the output this paragraph follows the heading strTheorie5_2.
      Dim strTheorie5_8 As String = "Die Rhythmen von Tag und Nacht, warm und kalt, Ruhe und Wachen steuert jedoch ein anderer Pulsgeber. Diese Normaluhr des Lebens liegt in Gestalt von zwei miteinander vernetzten, stecknadelkopfgroßen Zellknäueln zwischen den Hirnhälften. Wie diese suprachiasmatischen Nuklei (SCN) ticken, versucht der Mediziner Steven Reppert " & _
      "vom Massachusetts General Hospital in Boston zu klären. Seine Arbeitsgruppe hat herausgefunden, dass einzelne der nur wenigen zehntausend Neuronen im SCN von Ratten und Goldhamstern wie winzige molekulare " & _
      "Sanduhren arbeiten: Chronometer-Gene produzieren von Tagesbeginn an so lange Proteine, bis ein bestimmtes Niveau erreicht ist. Dann baut die Zelle die Eiweiße wieder ab - bis am Morgen das Spiel von vorn beginnt. " & _
      "Insgesamt tickt so jede Zelle ungefähr in einem 24-Stunden-Rhythmus - manche etwas schneller, manche langsamer. Aus dem Mittelwert dieser zellulären Zahnräder ergibt sich die Dauer der zirkadianen Periode." & System.Environment.NewLine & System.Environment.NewLine
      'P5_3
      strTheorie5_3 = "Schlaf soll die Kreaturen schützen." & System.Environment.NewLine
      ' One word is split across two literals here. Pieces are joined with no separator, so the
      ' word comes out whole.
      Dim strTheorie5_4 As String = "Besonders wichtig ist es für jedes Lebewesen, auf die Phänomene Tag und Nacht rechtzeitig zu antworten. Chemische Reaktionen verlaufen unter Lichtbestrahlung ganz anders als in der Dunkelheit, sagt der S" & _
      "chlafforscher Thomas Wehr vom National Institute of Mental Health in Bethesda, Maryland. Im Verlauf der Evolution hatten sich die Lebewesen für eine der beiden Welten zu entscheiden. In der anderen hieß " & _
      "es, bei reduziertem Energieverbrauch auf bessere Bedingungen zu warten. Deshalb ""erfanden"" die Organismen die ""biologische Nacht"" - den Schlaf. Schlaf ist eine Art Schutzinstinkt. Das Verhaltensprogramm " & _
      "stellt ein Wesen ruhig, damit es in der fremden Welt der Dunkelheit nicht Opfer seiner Neugier wird , meint Scott Campbell. Ein biologischer Kniff, mit dem die physikalische Dauer gekrümmt wird: Schließen wir die " & _
      "Augen, verabschiedet sich unsere bewußte Tageshälfte." & System.Environment.NewLine & System.Environment.NewLine

      'P6 + P6_1
      'p6
      strTheorie6 = "Ohne Schlaf keine Leistung." & System.Environment.NewLine
      ' In the output this paragraph follows the heading strTheorie6.
      Dim strTheorie6_1 As String = "Menschen brauchen je nach genetischer Ausstattung zwischen sechs und zehn Stunden täglich Schlaf. Und das lässt sich nicht wegtrainieren. Die Funktion, unser Leben vor den Gefahren der Nacht zu schützen, " & _
      "hat die physiologische Zwangspause zwar verloren. Warum aber ist der Schlaf dann immer noch so wichtig? Eine interessante Hypothese vertritt der Schlafforscher Thomas Wehr. Er glaubt, dass sich bestimmte lebensnotwendige " & _
      "Prozesse gleichsam im Schlaf eingenistet haben, wie etwa die Ausschüttung des Wachstumshormons. Werden sie - mangels Schlafs - unterbrochen, bricht der Organismus zusammen: Ratten, die von Biologen konsequent am " & _
      "Schlafen gehindert worden waren, starben an Unterkühlung. Die US-Army testete in den siebziger Jahren, auf wieviel Schlaf Menschen zur Not verzichten könnten. Nachdem die Soldaten ihren Schlummer um mehr als 40 Prozent " & _
      "reduziert hatten, brach ihre Leistung zusammen." & System.Environment.NewLine & System.Environment.NewLine

      'p6_1
      strTheorie6_1_1 = "© Peter Ginter" & "Bildunterschrift: Im Schlafzentrum der Universiät Regensburg wird mit einem Pupillographen die wechselnde Größe der Pupille registriert - und damit die Müdigkeit. Die meisten schlafen wenig und obendrein " & _
      "verkehrt." & System.Environment.NewLine & System.Environment.NewLine

      ' Shown after strTheorie6_1_1 and before the heading strTheorie6_6.
      Dim strTheorie6_2 As String = "Viele moderne Menschen sind von diesem Zustand nicht allzu weit entfernt. ""Keiner weiß mehr, wie es ist, hellwach zu sein"", sagt Thomas Wehr. In den letzten 100 Jahren hat sich die durchschnittliche " & _
      "Schlafdauer der Menschen in den Industrieländern um ein Fünftel verkürzt. In den USA häuft jeder Erwachsene über das Jahr eine Schlafschuld von 500 Stunden an - das sind jeden Tag fast eineinhalb Stunden. " & _
      "Dabei ist, wer die Nächte hintereinander nur je vier Stunden geschlafen hat, so benebelt, als betrüge sein Alkoholspiegel 0,5 Promille, eine einzige durchwachte Nacht lähmt die Reflexe wie 0,8 Promille Alkohol im Blut. " & _
      "Die Dauerübermüdung hat zwei Wurzeln: Die Menschen leisten sich nicht genug Schlummer, und außerdem schlafen sie falsch. Denn eine großenteils artifizielle Umgebung gibt uns chaotische Zeitsignale. Mit künstlichem Licht " & _
      "können wir zwar den Tag beliebig verlängern, aber vor allem im Winter sehen wir kaum wirklich den Tag." & System.Environment.NewLine & System.Environment.NewLine

      ' This heading is never passed to BreakString, and being under 75 characters it would come
      ' back unchanged anyway.
      Dim strTheorie6_6 As String = "An Schichtarbeit kann man sich nicht gewöhnen." & System.Environment.NewLine
      Dim strTheorie6_8 As String = "Auch vor dem Fernsehschirm holen sich viele Menschen bis spät abends nicht nur eine Lichtdusche, sondern auch soziale Ansprache, beides Signale, die eine Wachphase auslösen. Morgens steht " & _
      "man dann wie gerädert auf, weil der innere Wecker noch lange nicht so weit ist zu klingeln. Erschöpft schlafen die meisten dann am Wochenende bis in die Puppen - mit dem Effekt, dass ihr Rhythmus erst recht " & _
      "aus dem Takt kommt. Insbesonders Schichtarbeiter müssen sich damit abfinden, dass ihre innere Uhr und das reale Zifferblatt nicht mehr in Einklang zu bringen sind. Ihnen drohen verstärkt Depressionen, Herz-Kreislauf-Beschwerden " & _
      "und Magengeschwüre. ""An Schichtarbeit kann man sich nicht gewöhnen"", sagt der US-Forscher Scott Campbell ""zu stark wirken die äußeren Signalgeber dagegen.""" & System.Environment.NewLine & System.Environment.NewLine


      '7. theorie p7 +p7_1 + p7_2 + p7_3
      'p7
      strTheorie7 = "Schlaftherapien als letzter Ausweg." & System.Environment.NewLine
      ' Follows the heading strTheorie7; the section then continues with strTheorie7_2_1 and ends
      ' with strTheorie7_4_1.
      Dim strTheorie7_1 As String = "Nachts überwältigt der Schlaf den Erschöpften mit solcher Macht, dass er es nicht einmal merkt: Er sackt plötzlich mit weit aufgerissenen Augen in einen sekundenlangen Mikroschlaf, in dem er mechanisch " & _
      "weiterhandelt, aber nichts mehr wahrnimmt. Bei Busfahrern, Lokführern und Piloten sind nächtliche Mikroschlaf-Episoden geradezu normal." & System.Environment.NewLine & System.Environment.NewLine

      'p7_1
      strTheorie7_2_1 = "Thomas Wehr behandelt chronisch übermüdete Menschen mit dem, was sie offenbar am nötigsten brauchen - mit Schlaf. Vier Wintermonate lang schickte er 24 Versuchspersonen jede Nacht für 14 Stunden ins Bett. Dabei " & _
      "beobachtete er Seltsames: Alle begannen voneinander unabhängig einen neuen Rhythmus herauszubilden. Wehr: Sie teilten ihren Schlaf in fünf Stunden gleich nach dem Zubettgehen und fünf Stunden am frühen Morgen." & System.Environment.NewLine & System.Environment.NewLine

      'p7_2
      strTheorie7_4_1 = "Dazwischen lagen die Versuchspersonen völlig still - in einem Zustand zwischen Wachen und Träumen, den sie als etwas ungemein Angenehmes empfanden. Und am Tag berichteten sie von einem nie zuvor gekannten ""kristallklaren " & _
      "Bewusstsein"". ""Wir alle stehen schon nach zwei Dritteln unserer biologischen Nacht auf"", klagt der Forscher. Sollten wir also einfach wieder mehr schlafen? In unserer Leistungsgesellschaft eine ketzerische Empfehlung. Wehr" & _
      " selbst hat sein Schlafrezept jedenfalls noch nicht ausprobiert. Er fand dafür bis heute keine Zeit."

      ' Format Text
      strTheorie1_1 = BreakString(strTheorie1_1)
      ' This block wraps every paragraph piece in place before the final concatenation, while most
      ' headings are used as written. strTheorie5_2 is a heading that also goes through
      ' BreakString, but it comes back unchanged because it is shorter than 75 characters.
      strTheorie2_1 = BreakString(strTheorie2_1)
      strTheorie3 = BreakString(strTheorie3)
      strTheorie3_1 = BreakString(strTheorie3_1)
      strTheorie3_3 = BreakString(strTheorie3_3)
      strTheorie3_5 = BreakString(strTheorie3_5)
      strTheorie3_2_1 = BreakString(strTheorie3_2_1)
      strTheorie3_7 = BreakString(strTheorie3_7)
      strTheorie4_3 = BreakString(strTheorie4_3)
      strTheorie4 = BreakString(strTheorie4)
      strTheorie4_5 = BreakString(strTheorie4_5)
      strTheorie5_7 = BreakString(strTheorie5_7)
      strTheorie5_1 = BreakString(strTheorie5_1)
      strTheorie5_2 = BreakString(strTheorie5_2)
      strTheorie5_8 = BreakString(strTheorie5_8)
      strTheorie5_4 = BreakString(strTheorie5_4)
      strTheorie6_1 = BreakString(strTheorie6_1)
      strTheorie6_1_1 = BreakString(strTheorie6_1_1)
      strTheorie6_2 = BreakString(strTheorie6_2)
      strTheorie6_8 = BreakString(strTheorie6_8)
      strTheorie7_1 = BreakString(strTheorie7_1)
      strTheorie7_2_1 = BreakString(strTheorie7_2_1)
      ' The closing paragraph has no trailing line break, so the text ends right after its last
      ' word.
      strTheorie7_4_1 = BreakString(strTheorie7_4_1)

      ' The order of the operands here is the display order, and it mixes the numbered pieces out
      ' of name order. A new piece must be declared, wrapped if it is long, and also inserted at
      ' the right place in this chain. Assigning the whole text at once replaces the previous
      ' topic.
      txtInfo.Text = strTitel & strTheorie1_1 & strTheorie2_1 & strTheorie3 & strTheorie3_1 & strTheorie3_2 & strTheorie3_3 & strTheorie3_4 & _
      strTheorie3_5 & strTheorie3_2_1 & strTheorie3_6 & strTheorie3_7 & strTheorie4_3 & strTheorie4_1 & strTheorie4 & strTheorie4_2 & strTheorie4_5 & _
      strTheorie5 & strTheorie5_7 & strTheorie5_1 & strTheorie5_2 & strTheorie5_8 & strTheorie5_3 & strTheorie5_4 & strTheorie6 & strTheorie6_1 & strTheorie6_1_1 & strTheorie6_2 & _
      strTheorie6_6 & strTheorie6_8 & strTheorie7 & strTheorie7_1 & strTheorie7_2_1 & strTheorie7_4_1

   End Sub
   ''' <summary>
   ''' The cycle length appears only as text in the heading; nothing here computes with it. The
   ''' heading ends in two breaks, so a blank line comes before the wrapped paragraph, which has no
   ''' trailing break.
   ''' </summary>
   Private Sub txtKoerperlich()
      Dim strKoerperlichTitle As String = "Der körperliche Rhythmus beträgt 23 Tage:" & System.Environment.NewLine & System.Environment.NewLine
      Dim strKoerperlich As String = "Diese Kurve gibt Auskunft über unsere Ausdauer, Vitalität und Kraft. Die Auswirkungen sind vor allem im körperlichen Bereich zu spüren." & _
      "In Zeiten der Höhepunkte des Zyklus verfügen wir über besonders viel Energie. Die Tiefpunkte zeichnen sich durch schnellere Ermüdung aus."
      ' Only the paragraph is wrapped; the heading is shorter than 75 characters and already
      ' carries its own breaks.
      strKoerperlich = BreakString(strKoerperlich)
      txtInfo.Text = strKoerperlichTitle & strKoerperlich
   End Sub
   ''' <summary>
   ''' Follows the same pattern as txtKoerperlich: an unwrapped heading with two breaks, then one
   ''' wrapped paragraph that replaces the contents of the text box.
   ''' </summary>
   Private Sub txtSeelisch()
      Dim strSeelischTitle As String = "Der seelische Rhythmus beträgt 28 Tage:" & System.Environment.NewLine & System.Environment.NewLine
      Dim strSeelisch As String = "Alles, was in den Bereich der sinnlichen Wahrnehmung, Kreativität und Gemütsverfassung fällt, wird durch diesen Zyklus geprägt. Besonders in den zwischenmenschlichen Bereichen sind seine Auswirkungen " & _
      "zu spüren. In den Höhepunkten dieses Zyklus sind wir guter Dinge, wir trauen uns zu, Probleme und auch größere Aufgaben leicht und ruhig zu bewältigen. Depressive Stimmungen, " & _
      "Unausgewogenheit und leichte Reizbarkeit zeigen sich vor allem in der Phase der niedrigen Werte dieser Periode."
      strSeelisch = BreakString(strSeelisch)
      txtInfo.Text = strSeelischTitle & strSeelisch
   End Sub
   ''' <summary>
   ''' Follows the same heading-plus-wrapped-paragraph pattern; the paragraph is joined from three
   ''' literals before it is wrapped.
   ''' </summary>
   Private Sub txtGeistig()
      Dim strGeistigTitle As String = "Der geistig-intellektuelle Rhythmus beträgt 33 Tage:" & System.Environment.NewLine & System.Environment.NewLine
      Dim strGeistig As String = "Vornehmliche Merkmale dieses Zyklus sind Denkfähigkeit, Logik und Lernfähigkeit." & _
      "Im Hochpunkt dieser Periode sind auch komplexe Zusammenhänge klarer und einfacher zu verstehen. Im Tiefpunkt " & _
      "können teilweise auch scheinbar leichte Gedankenaufgaben ein Problem darstellen."
      strGeistig = BreakString(strGeistig)
      txtInfo.Text = strGeistigTitle & strGeistig
   End Sub
   ''' <summary>
   ''' Follows the same heading-plus-wrapped-paragraph pattern as the other three rhythm topics.
   ''' </summary>
   Private Sub txtSpirituell()
      Dim strSpirituellTitle As String = "Die spirituelle-feinsinn Rhythmus beträgt 38 Tage:" & System.Environment.NewLine & System.Environment.NewLine
      Dim strSpirituell As String = "Dieser Zyklus beschreibt die Veränderung und Leistungsfähigkeitder medialen Phase. In der Hochphase ist das Einfühlungsvermögen auf dem Höhepunkt. Der siebte Sinn ist nun besonders ausgeprägt. Im Bereich der Tiefphase sollte " & _
      "man mediale Betätigungen besser ruhen lassen, da das Einfühlungsvermögen blockiert wird."
      strSpirituell = BreakString(strSpirituell)
      txtInfo.Text = strSpirituellTitle & strSpirituell
   End Sub
   ''' <summary>
   ''' Builds the about text. The title is indented by three tabs and followed by a blank line, the
   ''' two middle paragraphs are wrapped, and strInfo3 is left as it is so that its single internal
   ''' line break alone decides its layout.
   ''' </summary>
   Private Sub txtInfoUeber()

      Dim strTitel As String = vbTab & vbTab & vbTab & "Biorhythmus Version 1.0.0" & System.Environment.NewLine & System.Environment.NewLine
      Dim strInfo1 As String = "Für eventuelle Schäden, die durch die Anwendung des Programms entstehen, wird keine Haftung übernommen." & System.Environment.NewLine & System.Environment.NewLine
      Dim strInfo2 As String = "Die Grafik wird unter Verwendung der Komponente von ZedGraph (http://zedgraph.org) dargestellt. Diese Komponente eignet sich bestens um Diagramme jeglicher Art in den Programmiersprachen " & _
      "von Microsoft (Visuell Basic.NET und Visuell C#.NET) darzustellen. Vielen Dank an die Autoren von ZedGraph." & System.Environment.NewLine & System.Environment.NewLine
      Dim strInfo3 As String = "Copyright © 2007 by Max Mustermann - Beispielweg 1 - D-12345 Musterstadt" & System.Environment.NewLine & "All rights reserved."
      ' strInfo1 already ends in two breaks. Wrapping splits it at the first space past column 75
      ' and leaves those breaks at its end.
      strInfo1 = BreakString(strInfo1)
      strInfo2 = BreakString(strInfo2)

      ' Replaces the contents of the text box like every other topic. strInfo3 ends without a
      ' break, so nothing follows its last line.
      txtInfo.Text = strTitel & strInfo1 & strInfo2 & strInfo3
   End Sub
End Class
