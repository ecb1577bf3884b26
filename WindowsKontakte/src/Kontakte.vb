' Reads and edits single fields of a contact file by plain string search over its XML-like text,
' without an XML parser. Kontakt_LesenUndAndern maps a field name to marker strings and one of
' five reading routines, and each routine opens and scans the file again. With "Andern" it then
' passes the value it just read to Schreiben_Zeilenweise, which rewrites the whole file and swaps
' that value for the new one on lines that carry the markers. So the read must run first, because
' the old value is the search text for the write. Nothing is kept between calls. Results are plain
' strings: "fehler" for a blank field name or, from some readers, a blank or missing path, and ""
' when a marker is absent.
Imports System.IO

''' <summary>
''' Kontakte has only Shared members and no fields, so callers need no instance and no state
''' survives from one call to the next.
''' </summary>
Public Class Kontakte

    ''' <summary>
    ''' WasLesen picks the field and KontaktKarte is the file path. Only the exact string "Andern"
    ''' in AndernLesen turns a read into a read followed by a replace with WasSchreiben. The return
    ''' value is the value read before any change, so a write hands back the old value.
    ''' </summary>
    Public Shared Function Kontakt_LesenUndAndern(ByVal WasLesen$, ByVal WasSchreiben$, ByVal KontaktKarte$, ByVal AndernLesen$) As String


        Dim ErgAusleseRoutine$


        ' An empty or Nothing WasLesen returns "fehler" before any file is touched. An unknown
        ' name falls through to Case Else and returns "".
        If String.IsNullOrEmpty(WasLesen) Then Return "fehler"
        ErgAusleseRoutine = ""

        ' Each Case passes the same markers to its reader and to Schreiben_Zeilenweise, so the
        ' write looks on lines carrying the markers used to find the value. Changing a marker in
        ' only one of the two calls splits them apart.
        Select Case WasLesen

            Case "TelefonPrivat"
                ' Phone and fax numbers use the three-marker search. The number is the <c:Number>
                ' content that stands ahead of its labels, e.g. Voice and then Personal, found by
                ' working backward from the last ">Personal<" in an entry.
                ErgAusleseRoutine = Auslesen_Kontakt(">Personal<", ">Voice<", "</c:Number><c:LabelCollection>", KontaktKarte)
                If AndernLesen = "Andern" Then Schreiben_Zeilenweise(WasSchreiben, ErgAusleseRoutine, ">Personal<", ">Voice<", KontaktKarte)
            Case "TelefonArbeit"
                ErgAusleseRoutine = Auslesen_Kontakt(">Business<", ">Voice<", "</c:Number><c:LabelCollection>", KontaktKarte)
                If AndernLesen = "Andern" Then Schreiben_Zeilenweise(WasSchreiben, ErgAusleseRoutine, ">Business<", ">Voice<", KontaktKarte)
            Case "FaxPrivat"
                ErgAusleseRoutine = Auslesen_Kontakt(">Personal<", ">Fax<", "</c:Number><c:LabelCollection>", KontaktKarte)
                If AndernLesen = "Andern" Then Schreiben_Zeilenweise(WasSchreiben, ErgAusleseRoutine, ">Personal<", ">Fax<", KontaktKarte)
            Case "FaxArbeit"
                ErgAusleseRoutine = Auslesen_Kontakt(">Business<", ">Fax<", "</c:Number><c:LabelCollection>", KontaktKarte)
                If AndernLesen = "Andern" Then Schreiben_Zeilenweise(WasSchreiben, ErgAusleseRoutine, ">Business<", ">Fax<", KontaktKarte)
            Case "Mobile"
                ' Mobile, e-mail and most text fields use Auslesen_Kontakt_Zusatz. There the first
                ' marker only chooses the entry, and the value comes from the last occurrence of
                ' the second marker.
                ErgAusleseRoutine = Auslesen_Kontakt_Zusatz(">Cellular<", "</c:Number><c:LabelCollection>", KontaktKarte)
                If AndernLesen = "Andern" Then Schreiben_Zeilenweise(WasSchreiben, ErgAusleseRoutine, ">Cellular<", "</c:Number><c:LabelCollection>", KontaktKarte)
            Case "eMail"
                ErgAusleseRoutine = Auslesen_Kontakt_Zusatz(">Preferred<", "</c:Address><c:LabelCollection>", KontaktKarte)
                If AndernLesen = "Andern" Then Schreiben_Zeilenweise(WasSchreiben, ErgAusleseRoutine, ">Preferred<", "</c:Address><c:LabelCollection>", KontaktKarte)
            Case "VollständigerName"
                ErgAusleseRoutine = Auslesen_Kontakt_Zusatz("</c:Name></c:NameCollection>", "</c:FormattedName>", KontaktKarte)
                If AndernLesen = "Andern" Then Schreiben_Zeilenweise(WasSchreiben, ErgAusleseRoutine, "</c:Name></c:NameCollection>", "</c:FormattedName>", KontaktKarte)
            Case "Firma"
                ErgAusleseRoutine = Auslesen_Kontakt_Zusatz(">Business<", "</c:Company>", KontaktKarte)
                If AndernLesen = "Andern" Then Schreiben_Zeilenweise(WasSchreiben, ErgAusleseRoutine, ">Business<", "</c:Company>", KontaktKarte)
            Case "Position"
                ErgAusleseRoutine = Auslesen_Kontakt_Zusatz(">Business<", "</c:JobTitle>", KontaktKarte)
                If AndernLesen = "Andern" Then Schreiben_Zeilenweise(WasSchreiben, ErgAusleseRoutine, ">Business<", "</c:JobTitle>", KontaktKarte)
            Case "HpArbeit"
                ErgAusleseRoutine = Auslesen_Kontakt_Zusatz(">Business<", "</c:Value>", KontaktKarte)
                If AndernLesen = "Andern" Then Schreiben_Zeilenweise(WasSchreiben, ErgAusleseRoutine, ">Business<", "</c:Value>", KontaktKarte)
            Case "HpPrivat"
                ErgAusleseRoutine = Auslesen_Kontakt_Zusatz(">Personal<", "</c:Value>", KontaktKarte)
                If AndernLesen = "Andern" Then Schreiben_Zeilenweise(WasSchreiben, ErgAusleseRoutine, ">Personal<", "</c:Value>", KontaktKarte)
            Case "Vorname"
                ErgAusleseRoutine = Auslesen_Kontakt_Zusatz("></c:Name></c:NameCollection><", "</c:GivenName>", KontaktKarte)
                If AndernLesen = "Andern" Then Schreiben_Zeilenweise(WasSchreiben, ErgAusleseRoutine, "></c:Name></c:NameCollection><", "</c:GivenName>", KontaktKarte)
            Case "Vorname2"
                ErgAusleseRoutine = Auslesen_Kontakt_Zusatz("></c:Name></c:NameCollection><", "</c:MiddleName>", KontaktKarte)
                If AndernLesen = "Andern" Then Schreiben_Zeilenweise(WasSchreiben, ErgAusleseRoutine, "></c:Name></c:NameCollection><", "</c:MiddleName>", KontaktKarte)
            Case "Nachname"
                ErgAusleseRoutine = Auslesen_Kontakt_Zusatz("</c:Name></c:NameCollection>", "</c:FamilyName>", KontaktKarte)
                If AndernLesen = "Andern" Then Schreiben_Zeilenweise(WasSchreiben, ErgAusleseRoutine, "</c:Name></c:NameCollection>", "</c:FamilyName>", KontaktKarte)
            Case "TitelPersonlich"
                ErgAusleseRoutine = Auslesen_Kontakt_Zusatz("</c:Name></c:NameCollection>", "</c:Title>", KontaktKarte)
                If AndernLesen = "Andern" Then Schreiben_Zeilenweise(WasSchreiben, ErgAusleseRoutine, "</c:Name></c:NameCollection>", "</c:Title>", KontaktKarte)
            Case "SpitzName"
                ErgAusleseRoutine = Auslesen_Kontakt_Zusatz("</c:Name></c:NameCollection>", "</c:NickName>", KontaktKarte)
                If AndernLesen = "Andern" Then Schreiben_Zeilenweise(WasSchreiben, ErgAusleseRoutine, "</c:Name></c:NameCollection>", "</c:NickName>", KontaktKarte)
            Case "StrassePriv"
                ErgAusleseRoutine = Auslesen_Kontakt_Zusatz(">Personal<", "</c:Street>", KontaktKarte)
                If AndernLesen = "Andern" Then Schreiben_Zeilenweise(WasSchreiben, ErgAusleseRoutine, ">Personal<", "</c:Street>", KontaktKarte)
            Case "OrtPriv"
                ErgAusleseRoutine = Auslesen_Kontakt_Zusatz(">Personal<", "</c:Locality>", KontaktKarte)
                If AndernLesen = "Andern" Then Schreiben_Zeilenweise(WasSchreiben, ErgAusleseRoutine, ">Personal<", "</c:Locality>", KontaktKarte)
            Case "BundesLandPriv"
                ErgAusleseRoutine = Auslesen_Kontakt_Zusatz(">Personal<", "</c:Region>", KontaktKarte)
                If AndernLesen = "Andern" Then Schreiben_Zeilenweise(WasSchreiben, ErgAusleseRoutine, ">Personal<", "</c:Region>", KontaktKarte)
            Case "PlzPriv"
                ErgAusleseRoutine = Auslesen_Kontakt_Zusatz(">Personal<", "</c:PostalCode>", KontaktKarte)
                If AndernLesen = "Andern" Then Schreiben_Zeilenweise(WasSchreiben, ErgAusleseRoutine, ">Personal<", "</c:PostalCode>", KontaktKarte)
            Case "LandPriv"
                ErgAusleseRoutine = Auslesen_Kontakt_Zusatz(">Personal<", "</c:Country>", KontaktKarte)
                If AndernLesen = "Andern" Then Schreiben_Zeilenweise(WasSchreiben, ErgAusleseRoutine, ">Personal<", "</c:Country>", KontaktKarte)
            Case "StrasseArb"
                ErgAusleseRoutine = Auslesen_Kontakt_Zusatz(">Business<", "</c:Street>", KontaktKarte)
                If AndernLesen = "Andern" Then Schreiben_Zeilenweise(WasSchreiben, ErgAusleseRoutine, ">Business<", "</c:Street>", KontaktKarte)
            Case "OrtArb"
                ErgAusleseRoutine = Auslesen_Kontakt_Zusatz(">Business<", "</c:Locality>", KontaktKarte)
                If AndernLesen = "Andern" Then Schreiben_Zeilenweise(WasSchreiben, ErgAusleseRoutine, ">Business<", "</c:Locality>", KontaktKarte)
            Case "BundesLandArb"
                ErgAusleseRoutine = Auslesen_Kontakt_Zusatz(">Business<", "</c:Region>", KontaktKarte)
                If AndernLesen = "Andern" Then Schreiben_Zeilenweise(WasSchreiben, ErgAusleseRoutine, ">Business<", "</c:Region>", KontaktKarte)
            Case "PlzArb"
                ErgAusleseRoutine = Auslesen_Kontakt_Zusatz(">Business<", "</c:PostalCode>", KontaktKarte)
                If AndernLesen = "Andern" Then Schreiben_Zeilenweise(WasSchreiben, ErgAusleseRoutine, ">Business<", "</c:PostalCode>", KontaktKarte)
            Case "LandArb"
                ErgAusleseRoutine = Auslesen_Kontakt_Zusatz(">Business<", "</c:Country>", KontaktKarte)
                If AndernLesen = "Andern" Then Schreiben_Zeilenweise(WasSchreiben, ErgAusleseRoutine, ">Business<", "</c:Country>", KontaktKarte)
            Case "Geschlecht"
                ' Gender, notes and picture use Auslesen_Allgemein, which searches the whole file
                ' rather than one entry and takes the first match.
                ErgAusleseRoutine = Auslesen_Allgemein("</c:Gender>", "", KontaktKarte)
                If AndernLesen = "Andern" Then Schreiben_Zeilenweise(WasSchreiben, ErgAusleseRoutine, "</c:Gender>", "", KontaktKarte)
            Case "Geburtstag"
                ErgAusleseRoutine = Auslesen_Kontakt_Zusatz("wab:Birthday", "</c:Value>", KontaktKarte)
                If AndernLesen = "Andern" Then Schreiben_Zeilenweise(WasSchreiben, ErgAusleseRoutine, "wab:Birthday", "</c:Value>", KontaktKarte)
            Case "Jahrestag"
                ErgAusleseRoutine = Auslesen_Kontakt_Zusatz(">wab:Anniversary</", "</c:Value>", KontaktKarte)
                If AndernLesen = "Andern" Then Schreiben_Zeilenweise(WasSchreiben, ErgAusleseRoutine, ">wab:Anniversary</", "</c:Value>", KontaktKarte)
            Case "Partner"
                ErgAusleseRoutine = Auslesen_Kontakt_Zusatz(">wab:Spouse<", "</c:FormattedName>", KontaktKarte)
                If AndernLesen = "Andern" Then Schreiben_Zeilenweise(WasSchreiben, ErgAusleseRoutine, ">wab:Spouse<", "</c:FormattedName>", KontaktKarte)
            Case "Anmerkung"
                ErgAusleseRoutine = Auslesen_Allgemein("</c:Notes>", "", KontaktKarte)
                If AndernLesen = "Andern" Then Schreiben_Zeilenweise(WasSchreiben, ErgAusleseRoutine, "</c:Notes>", "", KontaktKarte)
            Case "Pager"
                ' The pager number is the number element ending nearest before the first
                ' ">Pager</c:Label>" in the file.
                ErgAusleseRoutine = Auslesen_Parse(">Pager</c:Label>", "</c:Number><c:LabelCollection>", KontaktKarte)
                If AndernLesen = "Andern" Then Schreiben_Zeilenweise(WasSchreiben, ErgAusleseRoutine, ">Pager</c:Label>", "</c:Number><c:LabelCollection>", KontaktKarte)
            Case "ErstelltAm"
                ErgAusleseRoutine = ErstelltAm_lesen(KontaktKarte)
                If AndernLesen = "Andern" Then Schreiben_Zeilenweise(WasSchreiben, ErgAusleseRoutine, ">Personal<", ">Voice<", KontaktKarte)
            Case "Bild"
                ErgAusleseRoutine = Auslesen_Allgemein("</c:Url><c:LabelCollection>", "", KontaktKarte)
                If AndernLesen = "Andern" Then Schreiben_Zeilenweise(WasSchreiben, ErgAusleseRoutine, "</c:Url><c:LabelCollection>", "", KontaktKarte)
            Case "Kinder"
                ' Kinder reads nothing, so ErgAusleseRoutine stays "" and Schreiben_Zeilenweise
                ' replaces on no line. With "Andern" the file is still rewritten line by line.
                If AndernLesen = "Andern" Then Schreiben_Zeilenweise(WasSchreiben, ErgAusleseRoutine, ">Personal<", ">Voice<", KontaktKarte)
            Case Else

        End Select
        ' Turns a Nothing from a reader into "" so callers always get a string.
        If String.IsNullOrEmpty(ErgAusleseRoutine) Then
            ErgAusleseRoutine = ""
            Return ErgAusleseRoutine
        End If
        Return ErgAusleseRoutine

    End Function

    ''' <summary>
    ''' Every element value WasWegNehmen, written as "&gt;WasWegNehmen&lt;", is replaced, but only on
    ''' lines that hold both Parse0 and Parse1. All other lines are written back as read.
    ''' </summary>
    Private Shared Sub Schreiben_Zeilenweise(ByVal WasSchreiben$, ByVal WasWegNehmen$, ByVal Parse0$, ByVal Parse1$, ByVal KontaktKarte$)

        Dim Zeilen As String()
        Dim Zeile As String
        ' All lines are read into memory before the writer opens, because StreamWriter(path)
        ' truncates the file. Opening it first would destroy the content that is about to be
        ' copied.
        Zeilen = File.ReadAllLines(KontaktKarte)
        ' StreamWriter(path) writes UTF-8, and WriteLine ends every line with the platform
        ' newline. The output therefore always ends in a line break, whatever line endings the
        ' input had.
        Dim StreamWriter As New StreamWriter(KontaktKarte)
        For Each Zeile In Zeilen

            ' An empty old value skips the replace, since "><" would otherwise match every empty
            ' element on a marked line. The value and both markers must sit on the same physical
            ' line, or nothing changes.
            If Zeile.Contains(Parse0) = True AndAlso Zeile.Contains(Parse1) = True AndAlso WasWegNehmen <> "" Then
                ' Example: old value "123" and WasSchreiben "456" turn "<c:Number>123</c:Number>"
                ' into "<c:Number>456</c:Number>". Every ">123<" on that line is replaced.
                Zeile = Replace(Zeile, ">" & WasWegNehmen & "<", ">" & WasSchreiben & "<")
                StreamWriter.WriteLine(Zeile)
            Else
                StreamWriter.WriteLine(Zeile)
            End If
        Next
        ' Close flushes the buffered text. Until then the file on disk may stay truncated or only
        ' partly written.
        StreamWriter.Close()
        StreamWriter.Dispose()

    End Sub


    ''' <summary>
    ''' Splits the file into entries that each start at "ElementID=" and run up to the next one. The
    ''' last entry holding both Parse0 and Parse1 wins. A missing or blank path gives "".
    ''' </summary>
    Private Shared Function Auslesen_Kontakt(ByVal Parse0$, ByVal Parse1$, ByVal Parse2$, ByVal KontaktKarte$) As String
        Dim ErgAuslese$ = ""

        Dim Akt As String
        Dim SucheVon As Integer, SucheVon1 As Integer, SucheAb As Integer, SucheAb1 As Integer
        If String.IsNullOrEmpty(Trim(KontaktKarte)) Then Return ErgAuslese
        Dim FileInArray As New List(Of String)
        If File.Exists(Trim(KontaktKarte)) Then


            Dim LaufEintrag As String
            Dim reader As StreamReader = New StreamReader(KontaktKarte)

            ' The whole file is read at once, then cut into entries.
            Dim content As String = reader.ReadToEnd()

            ' Splitting on the "E" of "ElementID=" drops that letter, so it is put back below. The
            ' text before the first entry is dropped.
            For Each LaufEintrag In Text.RegularExpressions.Regex.Split(content, "E(?=lementID=)")

                On Error Resume Next
                LaufEintrag = LaufEintrag.Trim

                If LaufEintrag.Length > 0 Then
                    If LaufEintrag.StartsWith("lementID=") Then
                        FileInArray.Add("E" + LaufEintrag)
                    Else

                    End If

                End If


            Next


            reader.Close()
            reader.Dispose()


        End If


        For Each Akt In FileInArray
            ' From here on, a failing step is skipped, for example Mid getting a negative length
            ' when the markers lie in another order. ErgAuslese then keeps whatever an earlier
            ' entry gave.
            On Error Resume Next
            If Akt.Contains(Parse0) = True AndAlso Akt.Contains(Parse1) = True Then
                ' The searches run backward: first the last Parse0 in the entry, then the last
                ' Parse1 ending before it, then the last Parse2 ending before that. InStrRev with
                ' a Start only matches text lying wholly within the first Start characters.
                SucheVon = InStrRev(Akt, Parse0) - 1
                SucheVon1 = InStrRev(Akt, Parse1, SucheVon) - 1
                SucheAb = InStrRev(Akt, Parse2, SucheVon1) + 1
                ' SucheAb lands on the "/" of Parse2, so the last ">" up to there closes the
                ' opening number tag and SucheAb1 is the first character of the value.
                SucheAb1 = InStrRev(Akt, ">", SucheAb) + 1
                ' Example: "<c:Number>" ends at 10, "123" fills 11 to 13 and Parse2 starts at 14.
                ' SucheAb is 15, the last ">" within 15 characters is at 10 and SucheAb1 is 11.
                ' The length is 15 - 11 - 1 = 3, giving "123".
                ErgAuslese = Mid(Akt, SucheAb1, SucheAb - SucheAb1 - 1)
            Else

            End If
        Next


        Return ErgAuslese

    End Function


    ''' <summary>
    ''' Uses the same entry splitting and the same last-matching-entry rule as Auslesen_Kontakt, but
    ''' with two markers. Parse0 only has to occur somewhere in the entry. The value is the text
    ''' between the last Parse1 in that entry and the "&gt;" before it. A blank or missing path
    ''' gives "".
    ''' </summary>
    Private Shared Function Auslesen_Kontakt_Zusatz(ByVal Parse0$, ByVal Parse1$, ByVal KontaktKarte$) As String
        Dim ErgAuslese$ = ""


        Dim Akt As String
        Dim SucheVon As Integer, SucheVon1 As Integer
        If String.IsNullOrEmpty(Trim(KontaktKarte)) Then Return ErgAuslese
        Dim FileInArray As New List(Of String)
        If File.Exists(Trim(KontaktKarte)) Then


            Dim LaufEintrag As String
            Dim reader As StreamReader = New StreamReader(KontaktKarte)

            Dim content As String = reader.ReadToEnd()

            For Each LaufEintrag In Text.RegularExpressions.Regex.Split(content, "E(?=lementID=)")

                On Error Resume Next
                LaufEintrag = LaufEintrag.Trim

                If LaufEintrag.Length > 0 Then
                    If LaufEintrag.StartsWith("lementID=") Then
                        FileInArray.Add("E" + LaufEintrag)

                    End If

                End If


            Next

            reader.Close()
            reader.Dispose()


        End If


        For Each Akt In FileInArray
            ' A failing step is skipped, and the value from an earlier entry is kept.
            On Error Resume Next

            If Akt.Contains(Parse0) = True AndAlso Akt.Contains(Parse1) = True Then
                ' Example: "<c:Company>" fills 1 to 11, "Acme" 12 to 15 and Parse1 starts at 16.
                ' SucheVon is 15, SucheVon1 is 12 and the length 4 gives "Acme". An empty element
                ' gives length 0 and "".
                SucheVon = InStrRev(Akt, Parse1) - 1
                SucheVon1 = InStrRev(Akt, ">", SucheVon) + 1
                ErgAuslese = Mid(Akt, SucheVon1, SucheVon - SucheVon1 + 1)
            End If
        Next


        Return ErgAuslese

    End Function

    ''' <summary>
    ''' Works on the whole file with no entry splitting and returns the content of the element
    ''' closed by the first Parse1. A blank or missing path gives "fehler", and a file without
    ''' Parse1 gives "".
    ''' </summary>
    Private Shared Function Auslesen_Allgemein(ByVal Parse1$, ByVal Parse2$, ByVal Karte$) As String
        Dim ErgAuslese As String = "fehler"
        Dim StreamReader As StreamReader
        Dim naechsterKontakt As String
        Dim Stelle1 As Integer
        Dim Stelle2 As Integer

        If String.IsNullOrEmpty(Trim(Karte)) Then
        Else
            If File.Exists(Trim(Karte)) Then
                StreamReader = New StreamReader(Karte)

                naechsterKontakt = StreamReader.ReadToEnd

                If naechsterKontakt.Contains(Parse1) Then

                    Stelle1 = InStr(1, naechsterKontakt, Parse1)
                    Stelle2 = InStrRev(naechsterKontakt, ">", Stelle1) + 1
                    ' Example: "<c:Notes>" fills 1 to 9, "hi" 10 to 11 and Parse1 starts at 12.
                    ' The last ">" within 12 characters is at 9, Stelle2 is 10 and the length 12 -
                    ' 10 = 2 gives "hi".
                    ErgAuslese = Mid(naechsterKontakt, Stelle2, Stelle1 - Stelle2)

                Else
                    ErgAuslese = ""

                End If
                ' The reader is closed only on the path where the file exists, which is the only
                ' path that opens it.
                StreamReader.Close()
                StreamReader.Dispose()
            End If
        End If

        Return ErgAuslese

    End Function
    ''' <summary>
    ''' Uses the first Parse1 in the whole file as an anchor and reads backward from it. The value
    ''' is the content of the element closed by the last Parse2 that ends before the anchor. A blank
    ''' or missing path gives "fehler", and a missing anchor gives "".
    ''' </summary>
    Private Shared Function Auslesen_Parse(ByVal Parse1$, ByVal Parse2$, ByVal Karte$) As String
        Dim ErgAuslese As String = "fehler"
        Dim StreamReader As StreamReader
        Dim naechsterKontakt As String
        Dim Stelle1 As Integer
        Dim Ende As Integer
        Dim Anfang As Integer


        If String.IsNullOrEmpty(Trim(Karte)) Then

        Else


            If File.Exists(Trim(Karte)) Then
                StreamReader = New StreamReader(Karte)
                naechsterKontakt = StreamReader.ReadToEnd
                If naechsterKontakt.Contains(Parse1) Then
                    ' Stelle1 stops one character short of the anchor, so Parse2 may end right
                    ' before the anchor but cannot overlap it.
                    Stelle1 = InStr(1, naechsterKontakt, Parse1) - 1
                    Ende = InStrRev(naechsterKontakt, Parse2, Stelle1)

                    ' Ende is the "<" that starts Parse2. The last ">" up to it closes the opening
                    ' number tag, so Mid takes Ende - Anfang characters of content.
                    Anfang = InStrRev(naechsterKontakt, ">", Ende) + 1
                    ErgAuslese = Mid(naechsterKontakt, Anfang, Ende - Anfang)


                Else
                    ErgAuslese = ""

                End If
                StreamReader.Close()
                StreamReader.Dispose()
            End If
        End If


        Return ErgAuslese

    End Function

    ''' <summary>
    ''' Public, so callers can read the creation time directly. It takes the text between the first
    ''' opening and the first closing CreationDate tag and returns it reordered as time, a space,
    ''' then date. A blank or missing path gives "fehler", and a file without the tag gives "".
    ''' </summary>
    Public Shared Function ErstelltAm_lesen(ByVal Dateiname$) As String

        Dim ErgAuslese As String = "fehler"
        Dim StreamReader As StreamReader
        Dim naechsterKontakt As String
        Dim Stelle1 As Integer
        Dim Stelle2 As Integer
        Dim Erg As String, Erg1 As String
        Dim Laenge As Integer
        Dim Datum As String
        Dim Parse1$, Parse2$

        If String.IsNullOrEmpty(Trim(Dateiname)) Then

        Else

            If File.Exists(Trim(Dateiname)) Then
                StreamReader = New StreamReader(Dateiname)
                naechsterKontakt = StreamReader.ReadToEnd

                If naechsterKontakt.Contains("<c:CreationDate>") Then

                    Parse1 = "<c:CreationDate>"
                    Parse2 = "</c:CreationDate>"


                    ' Stelle1 is the first character after the opening tag.
                    Stelle1 = InStr(1, naechsterKontakt, Parse1) + Len(Parse1)
                    ' Both tag positions count from the start of the file, so the first pair of
                    ' CreationDate tags is used.
                    Stelle2 = InStr(1, naechsterKontakt, Parse2)


                    Laenge = Stelle2 - Stelle1
                    Datum = Mid(naechsterKontakt, Stelle1, Laenge)


                    ' The reader is closed on both branches before the result is built.
                    StreamReader.Close()
                    StreamReader.Dispose()


                    Erg = Microsoft.VisualBasic.Left(Datum, 10)
                    ' For a value shaped like YYYY-MM-DDThh:mm:ss, characters 1 to 10 give
                    ' YYYY-MM-DD and characters 12 to 19 give hh:mm:ss. Character 11, the
                    ' separator, is dropped, and the result reads "hh:mm:ss YYYY-MM-DD".
                    Erg1 = Mid(Datum, 12, 8)
                    ErgAuslese = Erg1 + " " + Erg
                Else
                    ErgAuslese = ""
                    StreamReader.Close()
                    StreamReader.Dispose()

                End If
            End If
        End If
        Return ErgAuslese

    End Function



End Class
