' Works out how much time has passed between a birth date and a reference date, then plots four
' sine cycles from that result. The Start button runs Berech, which parses both text boxes and
' fills the labels with the years, months and days from calcDateDiff and the total days from
' calcDays. Berech then stores the total days modulo 23, 28, 33 and 38 in four fields and calls
' CreateGraph, which reads those fields as phase offsets for 26 daily points starting at the
' reference date. The birth date is loaded from My.Settings when the form loads and saved there
' when it closes.
Imports ZedGraph

Public Class Form1

#Region "Variablen-Deklaration"
    Private Structure DateDiff
        Dim years, months, days As Integer
    End Structure
    ''' <summary>
    ''' These four phase offsets are written by Berech just before CreateGraph reads them, so they
    ''' stay zero until the first successful calculation.
    ''' </summary>
    Dim tk As Integer
    Dim ts As Integer
    Dim tg As Integer
    Dim tsp As Integer
#End Region

#Region "Form1 Load, Resize, Closed"
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'ZG1 hat sein Fenster schon vor dem Formular; unter Mono kommt es erst durch erneutes Hinzufuegen ins Formular
        Me.Controls.Remove(ZG1)
        Me.Controls.Add(ZG1)

        'Bereich am Fensteranfang ausblenden
        ZG1.Visible = False
        GroupBox1.Visible = False
        GroupBox2.Visible = False

        'Laden aus My.Settings
        If My.Settings.Geburtstag = #12:00:00 AM# Then
            TextBox1.Text = "13.03.1950"
        Else
            TextBox1.Text = My.Settings.Geburtstag
        End If

        'Datum von heute
        TextBox2.Text = Date.Now.Date

        'Fenstergroesse setzen
        Me.Width = 614
        ' At this height only the input row is visible; CreateGraph enlarges the form to 436 once
        ' there is a chart to show.
        Me.Height = 90
    End Sub
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        'Speichern des eingegebenen Datums in My.Settings
        If IsDate(TextBox1.Text) Then
            ' Text that is not a valid date leaves the previously saved setting unchanged.
            My.Settings.Geburtstag = CType(TextBox1.Text, Date)
        End If

    End Sub
#End Region

#Region "Starte Berechnung"
    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        'starten der Berechnung
        Berech()
        Me.Refresh()
    End Sub
#End Region

#Region "Show MsgBox Info"
    Private Sub btnInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfo.Click
        Dim myInfo As New frmInfo
        myInfo.Show()
    End Sub

#End Region

#Region "Berechnung der Zeitspanne"
    ''' <summary>
    ''' The difference is counted in whole years first, then whole months, then the remaining days.
    ''' Example: 13.03.1950 to 10.05.2024 gives 74 years with tmpDate 13.03.2024. The month
    ''' difference 5-3=2 drops to 1 because day 10 is before day 13, so tmpDate becomes 13.04.2024,
    ''' which leaves 27 days.
    ''' </summary>
    Private Function calcDateDiff(ByVal d1 As Date, ByVal d2 As Date) As DateDiff


        'Anzahl der Jahre
        Dim diffYear As Integer = d2.Year - d1.Year
        'neues Datum (Tag=d1, Monat=d1, Jahr=d1+Differenz Jahre)
        Dim tmpDate As Date = d1.AddYears(diffYear)
        Dim diffMonth, diffDay As Integer
        ' If this year's anniversary falls after d2, the last year is not complete yet.
        If tmpDate > d2 Then
            diffYear -= 1
            tmpDate = d1.AddYears(diffYear)
        End If

        diffMonth = d2.Month - d1.Month
        If d2.Day < d1.Day Then
            diffMonth -= 1
        End If

        ' Adding 12 before Mod wraps a negative month difference, for example January minus March
        ' gives -2, which becomes 10.
        diffMonth = (diffMonth + 12) Mod 12
        tmpDate = tmpDate.AddMonths(diffMonth)

        diffDay = d2.Subtract(tmpDate).Days

        Dim retVal As DateDiff
        retVal.years = diffYear
        retVal.months = diffMonth
        retVal.days = diffDay
        Return retVal
    End Function

    ''' <summary>
    ''' Steps forward one day at a time until d1 passes d2, then removes the step that overshot.
    ''' Example: 1.1 to 3.1 counts 2.1, 3.1 and 4.1, so it returns 2. The loop always runs at least
    ''' once, and its cost grows with the length of the span.
    ''' </summary>
    Private Function calcDays(ByVal d1 As Date, ByVal d2 As Date) As Integer
        Dim diffDay As Integer = 0
        Do
            d1 = d1.AddDays(1)
            diffDay += 1
        Loop Until d1 > d2
        Return diffDay - 1
    End Function

    Private Sub Berech()
        'Anzeige leeren.... 
        Label1.Text = String.Empty
        Label2.Text = String.Empty
        Label3.Text = String.Empty
        Label4.Text = String.Empty

        Try
            'Start Berechnung
            Dim geb As Date = DateTime.Parse(TextBox1.Text)
            Dim heute As Date = DateTime.Parse(TextBox2.Text)
            Dim diff As DateDiff

            ' Both dates must parse, and the reference date must be strictly later; equal dates
            ' are rejected too.
            If heute > geb Then
                diff = calcDateDiff(geb, heute)
                Label1.Text = diff.years.ToString
                Label2.Text = diff.months.ToString
                Label3.Text = diff.days.ToString
                Label4.Text = calcDays(geb, heute).ToString

                ' Each remainder is the day's position within a cycle of that length, and
                ' CreateGraph uses it to shift the matching curve.
                tk = calcDays(geb, heute) Mod 23
                ts = calcDays(geb, heute) Mod 28
                tg = calcDays(geb, heute) Mod 33
                tsp = calcDays(geb, heute) Mod 38

                CreateGraph(ZG1)

                GroupBox1.Visible = True
                GroupBox2.Visible = True
            Else
                MessageBox.Show("Das Datum muss größer als der Geburtstag sein!", "Eingabefehler:")
            End If
        Catch ex As Exception
            ' A parse failure in either text box ends up here, and the labels stay empty.
            MessageBox.Show(ex.Message, "Kein gültiges Datum!")
        End Try
    End Sub
#End Region

#Region "create Graph"
    Private Sub CreateGraph(ByVal zgc As ZedGraphControl)

        Dim tag As Date = DateTime.Parse(TextBox2.Text)

        'Fenstergroesse setzen
        Me.Width = 614
        Me.Height = 436

        ZG1.Visible = True

        'Erzeugen des GraphPanes
        Dim myPane As GraphPane = zgc.GraphPane

        'Daten loeschen
        myPane.CurveList.Clear()

        'Titel setzen
        With myPane
            .Title.Text = "Die verschiedenen Zyklen des Biorhythmus"
            .XAxis.Title.Text = "Tage"
            .YAxis.Title.Text = "Tiefphase           kritisch           Hochphase"
        End With

        'erstellen der PointPairLists mit 4 Kurven
        Dim list1 As New PointPairList()
        Dim list2 As New PointPairList()
        Dim list3 As New PointPairList()
        Dim list4 As New PointPairList()


        'Tage durchlaufen
        Dim di As Integer
        Dim myX, myY1, myY2, myY3, myY4 As Double
        ' Each divisor is half the cycle length, so sin((di+tk)*π/11.5) repeats every 23 days.
        ' Point di=0 therefore shows the phase reached on the reference date.
        For di = 0 To 25 Step 1
            ' The loop index is added to the day field, so the points run on for 26 consecutive
            ' days.
            Dim datum As New XDate(tag.Year, tag.Month, di + tag.Day)

            myX = datum.XLDate

            myY1 = Math.Sin((di + tk) * Math.PI / 11.5)
            myY2 = Math.Sin((di + ts) * Math.PI / 14)
            myY3 = Math.Sin((di + tg) * Math.PI / 16.5)
            myY4 = Math.Sin((di + tsp) * Math.PI / 19)

            list1.Add(myX, myY1)
            list2.Add(myX, myY2)
            list3.Add(myX, myY3)
            list4.Add(myX, myY4)

        Next

        'Kurve hinzufuegen
        Dim myCurve As LineItem = myPane.AddCurve("körperlich (23)", list1, Color.Green, SymbolType.Circle)
        myCurve.Symbol.Fill = New Fill(Color.White)

        myCurve = myPane.AddCurve("seelisch (28)", list2, Color.Blue, SymbolType.Plus)
        myCurve.Symbol.Fill = New Fill(Color.White)

        myCurve = myPane.AddCurve("geistig (33)", list3, Color.Red, SymbolType.Star)
        myCurve.Symbol.Fill = New Fill(Color.White)

        myCurve = myPane.AddCurve("spirituell (38)", list4, Color.Magenta, SymbolType.Square)
        myCurve.Symbol.Fill = New Fill(Color.White)

        myPane.Chart.Fill = New Fill(Color.White, Color.LightGoldenrodYellow, 45.0F)
        myPane.Fill = New Fill(Color.White, Color.FromArgb(220, 220, 255), 45.0F)

        'Gitteranzeige
        myPane.XAxis.MajorGrid.IsVisible = True

        'Skala der X-Achse formatieren 
        myPane.XAxis.Type = AxisType.Date

        'Neuberechnung der Achsen
        zgc.AxisChange()

        Dim datum2 As New XDate(tag.Year, tag.Month, tag.Day)

        Dim myXStart As Double = datum2.XLDate
        ' These limits are set after AxisChange and fix the visible range. XLDate counts in days,
        ' so +20 shows 21 of the 26 computed days.
        myPane.XAxis.Scale.Min = myXStart
        myPane.XAxis.Scale.Max = myXStart + 20
        ' The margin of 0.1 keeps the sine peaks at ±1 inside the chart.
        myPane.YAxis.Scale.Min = -1.1
        myPane.YAxis.Scale.Max = +1.1
        myPane.YAxis.Scale.IsVisible = False

    End Sub


#End Region

End Class
