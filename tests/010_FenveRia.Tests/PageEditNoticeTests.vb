''' <summary>
''' The notice edit page through its own code: the reference check on leaving the reference box and
''' the save of a notice whose reference was changed.
''' </summary>
Public Class PageEditNoticeTests

    <Fact>
    Public Sub LeavingTheReferenceBoxClearsAnotherNoticesReferenceButKeepsItsOwnAndSavingReplacesTheLoadedNotice()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "fenveria-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        DatosBasMovil.Direc = dir
        DatosBasMovil.NameOfMyTable = dir & "\notice01.nsd"
        ' The page loads notice NO1 from the table in NameOfMyTable.
        DatosBasMovil.ReferenceToEdit = "NO1"
        File.WriteAllText(Path.Combine(dir, "notice01.nsd"), String.Join(vbLf, {
            String.Join(vbTab, {"referencia:K1", "titulo", "foto1", "fecha", "categoria", "enlace", "comentario"}),
            String.Join(vbTab, {"NO1", "Rebajas", "", "01/07/26", "Ofertas", "", ""}),
            String.Join(vbTab, {"NO2", "Horario", "", "", "", "", ""})}) & vbLf)
        Dim p As New PageEditNotice
        p.Cargar()

        ' Its own reference is kept; the reference of NO2, another notice, is cleared.
        p.TextReference.PierdeFoco()
        Assert.Equal("NO1", p.TextReference.Text)
        p.TextReference.Text = "NO2"
        p.TextReference.PierdeFoco()
        Assert.Equal("", p.TextReference.Text)

        p.TextReference.Text = "NO3"
        p.TextReference.PierdeFoco()
        ' ButtonUpdateEvent is the save button of the notice page.
        p.ButtonUpdateEvent.PerformClick()

        Dim noticias As String() = File.ReadAllLines(Path.Combine(dir, "notice01.nsd"))
        ' Header, NO2, then NO3: NO1's record was replaced and written last under the new
        ' reference, with its title, date and category kept.
        Assert.Equal(3, noticias.Length)
        Assert.StartsWith("NO2" & vbTab & "Horario" & vbTab, noticias(1))
        Assert.StartsWith("NO3" & vbTab & "Rebajas" & vbTab & vbTab & "01/07/26" & vbTab & "Ofertas" & vbTab, noticias(2))
    End Sub

End Class
