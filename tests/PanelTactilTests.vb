' The touch panel that frm_Idiomas lists its languages on: its pages and its button clicks.
<TestFixture>
Public Class PanelTactilTests

    ''' <summary>
    ''' Joins the TextoLabel of each ObjetoPanel inside the panel's first child control, in order,
    ''' so a full first page reads "Ingles,Frances".
    ''' </summary>
    Private Function Mostrados(panel As PanelTactil.PanelTactil) As String
        Return String.Join(",", panel.Controls(0).Controls.Cast(Of PanelTactil.ObjetoPanel).Select(Function(o) o.TextoLabel))
    End Function

    ''' <summary>
    ''' Clicks the first Button placed directly on the panel whose text equals the given arrow;
    ''' First throws if no such button exists.
    ''' </summary>
    Private Sub PulsarFlecha(panel As PanelTactil.PanelTactil, flecha As String)
        panel.Controls.Cast(Of Control).OfType(Of Button).First(Function(b) b.Text = flecha).PerformClick()
    End Sub

    <Test>
    Public Sub MuestraUnaPaginaPasaConLasFlechasYAvisaDelBotonPulsado()
        ' One row by two columns gives two slots per page, so the three languages below fill two
        ' pages: two, then one.
        Dim panel As New PanelTactil.PanelTactil With {.Size = New Drawing.Size(500, 200), .NumFilasPanelInterno = 1, .NumColumnasPanelInterno = 2}
        Dim pulsado As PanelTactil.ObjetoPanel = Nothing
        Dim lista As New List(Of Object)
        For Each nombre As String In {"Ingles", "Frances", "Aleman"}
            Dim boton As New PanelTactil.ObjetoPanel With {.TextoLabel = nombre, .Valor = nombre & ".mdb"}
            ' The handler keeps the ObjetoPanel it receives, so the test can see which language
            ' was chosen.
            AddHandler boton.ClickBoton, Sub(sender, pz) pulsado = pz
            lista.Add(boton)
        Next
        Dim ventana As New Form With {.ClientSize = panel.Size}
        ventana.Controls.Add(panel)
        ventana.Show()
        panel.MostrarLista(lista)
        Assert.AreEqual("Ingles,Frances", Mostrados(panel))
        ' The second slot starts halfway across the inner control, so a 400-pixel-wide inner area
        ' puts Frances at Left 200.
        Assert.AreEqual(panel.Controls(0).ClientSize.Width \ 2, CType(lista(1), Control).Left)

        PulsarFlecha(panel, ">")
        Assert.AreEqual("Aleman", Mostrados(panel))
        PulsarFlecha(panel, ">")
        ' Pressing ">" on the last page leaves that page showing.
        Assert.AreEqual("Aleman", Mostrados(panel), "no page after the last")
        PulsarFlecha(panel, "<")
        PulsarFlecha(panel, "<")
        Assert.AreEqual("Ingles,Frances", Mostrados(panel), "no page before the first")

        ' The first child of an ObjetoPanel is its Button, and clicking it raises ClickBoton with
        ' that ObjetoPanel.
        CType(CType(lista(1), Control).Controls(0), Button).PerformClick()
        Assert.AreEqual("Frances.mdb", pulsado.Valor)
        ventana.Close()
    End Sub

End Class
