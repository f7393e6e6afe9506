''' <summary>
''' The shop edit page through its own code: the reference check on leaving the reference box and
''' the save of a shop whose reference was changed.
''' </summary>
Public Class PageEditShopTests

    <Fact>
    Public Sub LeavingTheReferenceBoxClearsAnotherShopsReferenceButKeepsItsOwnAndSavingReplacesTheLoadedShop()
        ' A fresh folder under the temp path on each run, named with a GUID in "N" format (32 hex
        ' digits, no hyphens), so the shop file never meets one left by another run.
        Dim dir As String = Path.Combine(Path.GetTempPath(), "fenveria-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        ' All shared settings are set before the page is built, so Cargar already finds the
        ' folder, the table path and the reference to edit.
        DatosBasMovil.Direc = dir
        DatosBasMovil.NameOfMyTable = dir & "\shop01.nsd"
        DatosBasMovil.ReferenceToEdit = "TI1"
        ' A header row of tab-separated column names, then the shop being edited (TI1) and another
        ' shop (TI2), joined by line feeds with a closing one.
        File.WriteAllText(Path.Combine(dir, "shop01.nsd"), String.Join(vbLf, {
            String.Join(vbTab, {"referencia:K1", "titulo", "foto1", "direccion", "provincia", "poblacion", "isla", "pais", "email", "cpostal", "web", "telefonos", "horario", "coordenadas", "comentario"}),
            String.Join(vbTab, {"TI1", "Zapateria", "", "C/ Real 2", "Las Palmas", "Arrecife", "Lanzarote", "Espana", "", "35500", "", "928000000", "10-20", "", ""}),
            String.Join(vbTab, {"TI2", "Libreria", "", "", "", "", "", "", "", "", "", "", "", "", ""})}) & vbLf)
        Dim p As New PageEditShop
        p.Cargar()

        ' Leaving the box while it holds the loaded shop's own reference keeps it.
        p.TextReference.PierdeFoco()
        Assert.Equal("TI1", p.TextReference.Text)
        p.TextReference.Text = "TI2"
        ' TI2 belongs to another row, so leaving the box clears it.
        p.TextReference.PierdeFoco()
        Assert.Equal("", p.TextReference.Text)

        ' TI3 is in no row, so it stays, and the click saves the shop under it.
        p.TextReference.Text = "TI3"
        p.TextReference.PierdeFoco()
        p.ButtonUpdateEvent.PerformClick()

        Dim tiendas As String() = File.ReadAllLines(Path.Combine(dir, "shop01.nsd"))
        ' The header plus two shops: the TI1 row was replaced by TI3, not added beside it.
        Assert.Equal(3, tiendas.Length)
        Assert.StartsWith("TI2" & vbTab & "Libreria" & vbTab, tiendas(1))
        ' The empty foto1 field sits between titulo and direccion, which gives two tabs in a row.
        Assert.StartsWith("TI3" & vbTab & "Zapateria" & vbTab & vbTab & "C/ Real 2" & vbTab, tiendas(2))
    End Sub

End Class
