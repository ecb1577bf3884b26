Imports Windows_Kontakte

' The contact card library on a small card in the Windows Contacts layout.
Public Class KontakteTests

    ''' <summary>
    ''' Writes a contact card whose formatted name is the given name. erstellt is placed right after
    ''' the root start tag, so "" gives a card without a creation date. The three phones differ only
    ''' in their labels: Personal, Business and Cellular.
    ''' </summary>
    Friend Shared Function Karte(name As String, Optional erstellt As String = "<c:CreationDate>2020-03-04T05:06:07Z</c:CreationDate>") As String
        Dim pfad = Ui.NeueDatei(".contact")
        File.WriteAllText(pfad,
            "<?xml version=""1.0"" encoding=""UTF-8""?>" & vbCrLf &
            "<c:contact c:Version=""1"" xmlns:c=""http://schemas.microsoft.com/Contact"">" & erstellt & vbCrLf &
            "<c:NameCollection><c:Name c:ElementID=""1""><c:FormattedName>" & name & "</c:FormattedName><c:GivenName>Anna</c:GivenName><c:FamilyName>Muster</c:FamilyName></c:Name></c:NameCollection>" &
            "<c:PhoneNumberCollection><c:PhoneNumber c:ElementID=""2""><c:Number>0301234</c:Number><c:LabelCollection><c:Label>Voice</c:Label><c:Label>Personal</c:Label></c:LabelCollection></c:PhoneNumber>" &
            "<c:PhoneNumber c:ElementID=""3""><c:Number>0409876</c:Number><c:LabelCollection><c:Label>Voice</c:Label><c:Label>Business</c:Label></c:LabelCollection></c:PhoneNumber>" &
            "<c:PhoneNumber c:ElementID=""4""><c:Number>0171555</c:Number><c:LabelCollection><c:Label>Cellular</c:Label></c:LabelCollection></c:PhoneNumber></c:PhoneNumberCollection>" & vbCrLf &
            "<c:PhysicalAddressCollection><c:PhysicalAddress c:ElementID=""5""><c:Street>Hauptstr. 1</c:Street><c:Locality>Berlin</c:Locality><c:LabelCollection><c:Label>Personal</c:Label></c:LabelCollection></c:PhysicalAddress></c:PhysicalAddressCollection>" & vbCrLf &
            "<c:EmailAddressCollection><c:EmailAddress c:ElementID=""6""><c:Address>anna@example.org</c:Address><c:LabelCollection><c:Label>Preferred</c:Label></c:LabelCollection></c:EmailAddress></c:EmailAddressCollection>" & vbCrLf &
            "<c:WebsiteCollection><c:Website c:ElementID=""7""><c:Value>www.anna.example</c:Value><c:LabelCollection><c:Label>Personal</c:Label></c:LabelCollection></c:Website></c:WebsiteCollection>" & vbCrLf &
            "<c:DateCollection><c:Date c:ElementID=""8""><c:Value>1980-05-17</c:Value><c:LabelCollection><c:Label>wab:Birthday</c:Label></c:LabelCollection></c:Date></c:DateCollection>" & vbCrLf &
            "</c:contact>")
        Return pfad
    End Function

    <Fact>
    Public Sub ReadsTheNamedFieldsOfACard()
        Dim pfad = Karte("Eva Muster")
        ' Each field name picks one element: TelefonPrivat the Personal number, TelefonArbeit the
        ' Business one, Mobile the Cellular one. Vorname reads GivenName, so it returns "Anna"
        ' although the formatted name is "Eva Muster".
        Assert.Equal("Eva Muster", Kontakte.Kontakt_LesenUndAndern("VollständigerName", "", pfad, "Lesen"))
        Assert.Equal("0301234", Kontakte.Kontakt_LesenUndAndern("TelefonPrivat", "", pfad, "Lesen"))
        Assert.Equal("0409876", Kontakte.Kontakt_LesenUndAndern("TelefonArbeit", "", pfad, "Lesen"))
        Assert.Equal("0171555", Kontakte.Kontakt_LesenUndAndern("Mobile", "", pfad, "Lesen"))
        Assert.Equal("Hauptstr. 1", Kontakte.Kontakt_LesenUndAndern("StrassePriv", "", pfad, "Lesen"))
        Assert.Equal("Berlin", Kontakte.Kontakt_LesenUndAndern("OrtPriv", "", pfad, "Lesen"))
        Assert.Equal("anna@example.org", Kontakte.Kontakt_LesenUndAndern("eMail", "", pfad, "Lesen"))
        Assert.Equal("www.anna.example", Kontakte.Kontakt_LesenUndAndern("HpPrivat", "", pfad, "Lesen"))
        Assert.Equal("1980-05-17", Kontakte.Kontakt_LesenUndAndern("Geburtstag", "", pfad, "Lesen"))
        Assert.Equal("Anna", Kontakte.Kontakt_LesenUndAndern("Vorname", "", pfad, "Lesen"))
    End Sub

    <Fact>
    Public Sub UnknownNamesMissingFilesAndEmptyNames()
        ' An unknown field name and a missing file both give "", while an empty field name gives
        ' "fehler".
        Assert.Equal("", Kontakte.Kontakt_LesenUndAndern("Unbekannt", "", Karte("A"), "Lesen"))
        Assert.Equal("", Kontakte.Kontakt_LesenUndAndern("TelefonPrivat", "", "/nicht/da.contact", "Lesen"))
        Assert.Equal("fehler", Kontakte.Kontakt_LesenUndAndern("", "", Karte("A"), "Lesen"))
    End Sub

    <Fact>
    Public Sub ChangesTheValueOnTheMatchingLine()
        Dim pfad = Karte("Anna Muster")
        ' "Andern" returns the old value and writes the new one. The business number is unchanged,
        ' so only the matching element was rewritten.
        Assert.Equal("0301234", Kontakte.Kontakt_LesenUndAndern("TelefonPrivat", "0309999", pfad, "Andern"))
        Assert.Equal("0309999", Kontakte.Kontakt_LesenUndAndern("TelefonPrivat", "", pfad, "Lesen"))
        Assert.Equal("0409876", Kontakte.Kontakt_LesenUndAndern("TelefonArbeit", "", pfad, "Lesen"))
        Assert.Equal("Hauptstr. 1", Kontakte.Kontakt_LesenUndAndern("StrassePriv", "Eichenweg 5", pfad, "Andern"))
        Assert.Equal("Eichenweg 5", Kontakte.Kontakt_LesenUndAndern("StrassePriv", "", pfad, "Lesen"))
    End Sub

    <Fact>
    Public Sub ReadsTheCreationDate()
        ' 2020-03-04T05:06:07Z comes back as time, then date. A card without the element gives "",
        ' while a blank path or a missing file gives "fehler", unlike the "" that
        ' Kontakt_LesenUndAndern returns for a missing file.
        Assert.Equal("05:06:07 2020-03-04", Kontakte.ErstelltAm_lesen(Karte("A")))
        Assert.Equal("", Kontakte.ErstelltAm_lesen(Karte("A", "")))
        Assert.Equal("fehler", Kontakte.ErstelltAm_lesen(" "))
        Assert.Equal("fehler", Kontakte.ErstelltAm_lesen("/nicht/da.contact"))
    End Sub
End Class
