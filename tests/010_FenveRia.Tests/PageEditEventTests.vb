''' <summary>
''' The event edit page through its own code: the reference check on leaving the reference box and
''' the save of the edited event.
''' </summary>
Public Class PageEditEventTests

    ''' <summary>
    ''' Header of event01.nsd; the second column holds the title that the save changes.
    ''' </summary>
    Private Const Cabecera As String = "referencia:K1" & vbTab & "titulo" & vbTab & "foto1" & vbTab & "desde fecha" & vbTab & "hasta fecha" & vbTab & "direccion" & vbTab & "provincia" & vbTab & "poblacion" & vbTab & "isla" & vbTab & "horario" & vbTab & "coordenadas" & vbTab & "comentario"

    <Fact>
    Public Sub LeavingTheReferenceBoxClearsAnotherEventsReferenceButKeepsItsOwnAndSavingReplacesTheLoadedEvent()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "fenveria-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        DatosBasMovil.Direc = dir
        DatosBasMovil.CoMun = "01"
        DatosBasMovil.NameOfMyTable = dir & "\event01.nsd"
        ' The page loads and edits event EV1 of the table named in NameOfMyTable.
        DatosBasMovil.ReferenceToEdit = "EV1"
        File.WriteAllText(Path.Combine(dir, "event01.nsd"), String.Join(vbLf, {Cabecera,
            "EV1" & vbTab & "Feria" & vbTab & vbTab & "01/05/26" & vbTab & "03/05/26" & vbTab & "C/ Real 2" & vbTab & "Las Palmas" & vbTab & "Arrecife" & vbTab & "Lanzarote" & vbTab & "10-20" & vbTab & vbTab,
            "EV2" & vbTab & "Concierto" & vbTab & vbTab & "09/06/26" & vbTab & "09/06/26" & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab}) & vbLf)
        Dim p As New PageEditEvent
        p.Cargar()

        ' Leaving the box with the event's own reference keeps it and leaves saving allowed.
        p.TextReference.PierdeFoco()
        Assert.Equal("EV1", p.TextReference.Text)
        Assert.True(p.ButtonUpdateEvent.IsEnabled)

        p.TextReference.Text = "EV2"
        p.TextReference.PierdeFoco()
        ' EV2 belongs to another event, so the box is cleared and the save button disabled.
        Assert.Equal("", p.TextReference.Text)
        Assert.False(p.ButtonUpdateEvent.IsEnabled)

        ' Going back to EV1 makes the reference valid again before the title is changed and saved.
        p.TextReference.Text = "EV1"
        p.TextReference.PierdeFoco()
        p.TextName.Text = "Feria de mayo"
        p.ButtonUpdateEvent.PerformClick()

        Dim eventos As String() = File.ReadAllLines(Path.Combine(dir, "event01.nsd"))
        ' Header, EV2, then EV1: the saved event is taken out of its place and written last, with
        ' its other fields kept.
        Assert.Equal(3, eventos.Length)
        Assert.StartsWith("EV2" & vbTab & "Concierto" & vbTab, eventos(1))
        Assert.StartsWith("EV1" & vbTab & "Feria de mayo" & vbTab & vbTab & "01/05/26" & vbTab, eventos(2))
        Assert.True(p.NavigationService.Volvio)

        ' A reference changed before saving replaces the loaded event; it is not left beside the new one.
        p = New PageEditEvent
        ' ReferenceToEdit is still EV1, so the page reloads the edited event.
        p.Cargar()
        p.TextReference.Text = "EV3"
        p.TextReference.PierdeFoco()
        p.ButtonUpdateEvent.PerformClick()
        eventos = File.ReadAllLines(Path.Combine(dir, "event01.nsd"))
        ' Still three lines: EV1 is gone and EV3 carries its data.
        Assert.Equal(3, eventos.Length)
        Assert.StartsWith("EV2" & vbTab, eventos(1))
        Assert.StartsWith("EV3" & vbTab & "Feria de mayo" & vbTab & vbTab & "01/05/26" & vbTab, eventos(2))
    End Sub

End Class
