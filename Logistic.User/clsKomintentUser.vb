Imports Logistic.Data
Imports Logistic.General

''' <summary>
''' Komintenti (adresar) i njihov status na crnoj listi.
''' </summary>
Partial Public Class clsKomintentUser

#Region "Adresar"

    ''' <summary>
    ''' KomintentID 0 upisuje novog komintenta, inače menja postojećeg. Naziv i PIB su obavezni.
    ''' </summary>
    Public Sub SnimiKomintenta(ByVal Komintent As clsKomintent)
        ' Validation runs before any database call, so a partner without a name or PIB never
        ' reaches the INSERT or UPDATE. The second argument (1 for name, 2 for PIB) tells the
        ' caller which field failed.
        If Komintent.Naziv.Trim = "" Then Throw New DataValidationException("Morate uneti naziv komintenta!", 1)
        If Komintent.PIB.Trim = "" Then Throw New DataValidationException("Morate uneti PIB komintenta!", 2)

        With Komintent
            If .KomintentID = 0 Then
                ' The value IzvrsiInsert returns is stored back as KomintentID. A second
                ' SnimiKomintenta call on the same instance therefore takes the UPDATE branch
                ' instead of inserting again.
                .KomintentID = DBPristup.IzvrsiInsert("INSERT INTO Komintent (Naziv, Adresa, PostBroj, Mesto, Telefon, Email, PIB, Kontakt, MaticniBroj, ZiroRacun, ZP) " &
                    "VALUES (@Naziv, @Adresa, @PostBroj, @Mesto, @Telefon, @Email, @PIB, @Kontakt, @MaticniBroj, @ZiroRacun, @ZP)",
                    "@Naziv", .Naziv, "@Adresa", .Adresa, "@PostBroj", .PostBroj, "@Mesto", .Mesto, "@Telefon", .Telefon, "@Email", .Email,
                    "@PIB", .PIB, "@Kontakt", .Kontakt, "@MaticniBroj", .MaticniBroj, "@ZiroRacun", .ZiroRacun, "@ZP", .Zemlja)
            Else
                ' The UPDATE does not touch MaticniBroj or ZiroRacun, so those columns keep the
                ' values from the insert. In both statements the Zemlja property goes into column
                ' ZP.
                DBPristup.IzvrsiKomandu("UPDATE Komintent SET Naziv = @Naziv, Adresa = @Adresa, PostBroj = @PostBroj, Mesto = @Mesto, Telefon = @Telefon, " &
                    "Email = @Email, PIB = @PIB, Kontakt = @Kontakt, ZP = @ZP WHERE KomintentID = @KomintentID",
                    "@Naziv", .Naziv, "@Adresa", .Adresa, "@PostBroj", .PostBroj, "@Mesto", .Mesto, "@Telefon", .Telefon, "@Email", .Email,
                    "@PIB", .PIB, "@Kontakt", .Kontakt, "@ZP", .Zemlja, "@KomintentID", .KomintentID)
            End If
        End With
    End Sub

    Public Sub ObrisiKomintenta(ByVal KomintentID As Integer)
        ' The affected-row count is not checked, so an ID with no matching row passes without
        ' error.
        DBPristup.IzvrsiKomandu("DELETE FROM Komintent WHERE KomintentID = @KomintentID", "@KomintentID", KomintentID)
    End Sub

#End Region

#Region "Crna lista"

    ''' <summary>
    ''' 0 firma nije na listi, 1 siva lista, 2 crna lista.
    ''' </summary>
    Public Function VratiStatusKomintentCrnaLista(ByVal PIB As String) As Integer
        ' A PIB that is absent from CrnaLista comes back as Nothing or DBNull, and both are
        ' reported as status 0. Otherwise CInt converts whatever numeric type the driver returns
        ' for Status.
        Dim status As Object = DBPristup.VratiVrednost("SELECT Status FROM CrnaLista WHERE PIB = @PIB", "@PIB", PIB)
        If status Is Nothing OrElse status Is DBNull.Value Then Return 0
        Return CInt(status)
    End Function

#End Region

End Class
