' Each job through Form1 and its menu items; the dialogs are the real ones, answered by a timer.
Public Class Form1Tests

    ' Fills the next dialog that opens with respuesta and accepts it; Nothing cancels it.
    Private Shared Sub Responder(respuesta As String)
        ' A Windows Forms timer ticks on the UI thread, so it keeps firing inside the modal loop
        ' of a dialog opened by PerformClick; call Responder before the click, because the click
        ' does not return until the dialog closes.
        Dim reloj As New Timer With {.Interval = 100}
        AddHandler reloj.Tick,
            Sub()
                ' The first open form that is not Form1 is taken as the dialog; until one appears,
                ' the timer stays running and polls again every 100 ms.
                For Each dialogo As Form In Application.OpenForms
                    If TypeOf dialogo Is Form1 Then Continue For
                    reloj.Stop()
                    If respuesta Is Nothing Then
                        dialogo.CancelButton.PerformClick()
                    Else
                        ' The answer goes into whichever control has focus, so the dialog must
                        ' open with its input field focused.
                        dialogo.ActiveControl.Text = respuesta
                        dialogo.AcceptButton.PerformClick()
                    End If
                    Return
                Next
            End Sub
        reloj.Start()
    End Sub

    Private Shared Function NuevoArchivo(contenido As String) As String
        Dim ruta As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName() & ".txt")
        ' ASCII bytes with no byte-order mark make the file's bytes match the string exactly,
        ' which the read-back comparisons depend on.
        File.WriteAllBytes(ruta, Text.Encoding.ASCII.GetBytes(contenido))
        Return ruta
    End Function

    <Fact>
    Public Sub Inicio_AbreForm1ComoVentanaPrincipal()
        Dim principal As Form = Nothing
        ' Run on the next lines blocks inside its own message loop; this tick closes the first
        ' open form, which ends Run and hands that form to the assertions.
        Dim reloj As New Timer With {.Interval = 200}
        AddHandler reloj.Tick,
            Sub()
                reloj.Stop()
                principal = Global.WindowsApplication1.My.MyProject.Application.OpenForms(0)
                principal.Close()
            End Sub
        reloj.Start()
        Global.WindowsApplication1.My.MyProject.Application.Run(New String() {})
        Dim ventana As Form1 = Assert.IsType(Of Form1)(principal)
        Assert.Equal("Trabajo con Archivos", ventana.Text)
        Assert.Equal("Listo.", ventana.stLabel.Text)
    End Sub

    <Fact>
    Public Sub Abrir_MuestraElArchivoSinCambiarloYCancelarNoTocaNada()
        Dim contenido As String = "hola mundo" & vbLf & "uno dos uno" & vbLf
        Dim ruta As String = NuevoArchivo(contenido)
        ' This snapshot shows that opening the file reads it without rewriting it.
        Dim antes As Byte() = File.ReadAllBytes(ruta)
        Using ventana As New Form1
            ventana.Show()
            Responder(ruta)
            ventana.subMenuAbrir.PerformClick()
            Assert.Equal(contenido, ventana.txtArchivo.Text)
            Assert.Equal(ruta, ventana.stLabel.Text)
            Assert.Equal(antes, File.ReadAllBytes(ruta))

            ' Cancelling the second Open must leave the text box as it was.
            Responder(Nothing)
            ventana.subMenuAbrir.PerformClick()
            Assert.Equal(contenido, ventana.txtArchivo.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Guardar_EscribeElTextoEnElArchivoDeLaBarraDeEstado()
        Dim ruta As String = NuevoArchivo("viejo")
        Using ventana As New Form1
            ventana.Show()
            ventana.txtArchivo.Text = "sin archivo"
            ventana.subMenuGuardar.PerformClick() ' no file is open yet: nothing is written
            ' The status label still reads "Listo.", so saving with no file open must not treat
            ' that text as a path in the current directory.
            Assert.False(File.Exists("Listo."))
            Responder(ruta)
            ventana.subMenuAbrir.PerformClick()
            ventana.txtArchivo.Text = "nuevo texto"
            ventana.subMenuGuardar.PerformClick()
        End Using
        ' The file is read back only after Using has disposed the window.
        Assert.Equal("nuevo texto", File.ReadAllText(ruta))
    End Sub

    <Fact>
    Public Sub Cerrar_VaciaElTextoYDejaListo()
        Using ventana As New Form1
            ventana.Show()
            ventana.txtArchivo.Text = "algo"
            ' The label is set directly rather than by opening a file, so Cerrar must reset it
            ' however it got its text.
            ventana.stLabel.Text = "/tmp/algo.txt"
            ventana.subMenuCerrar.PerformClick()
            Assert.Equal("", ventana.txtArchivo.Text)
            Assert.Equal("Listo.", ventana.stLabel.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Salir_TerminaElPrograma()
        Dim programa As String = GetType(Form1).Assembly.Location
        Application.DoEvents() ' so that the X server drops the windows of earlier tests
        ' The program runs as a separate mono process because the test expects Salir to end the
        ' whole program.
        Using proceso As Process = Process.Start("mono", """" & programa & """")
            ' timeout caps xdotool at 30 seconds; xdotool waits for a visible window with this
            ' exact title, focuses it, then sends ctrl+s.
            Using xdotool As Process = Process.Start("timeout",
                    "30 xdotool search --sync --onlyvisible --name ""^Trabajo con Archivos$"" windowfocus --sync key ctrl+s")
                xdotool.WaitForExit()
            End Using
            ' The process is killed if it is still running after 20 seconds, and the test then
            ' fails.
            Dim termino As Boolean = proceso.WaitForExit(20000)
            If Not termino Then proceso.Kill()
            Assert.True(termino)
        End Using
    End Sub

    ' The text as the box holds it, the string as it was typed; the last match stays selected;
    ' an empty answer (or Cancel) selects nothing.
    <Theory>
    <InlineData("uno dos uno", "uno", 8, "uno")>
    <InlineData("  hola mundo", "mundo", 7, "mundo")>
    <InlineData("uno dos uno", "dos ", 4, "dos ")>
    <InlineData("uno dos uno", "", 0, "")>
    Public Sub Buscar_SeleccionaLaCadenaEscrita(texto As String, buscada As String, inicio As Integer, seleccion As String)
        Using ventana As New Form1
            ventana.Show()
            ventana.txtArchivo.Text = texto
            Responder(buscada)
            ventana.subMenuBuscarTexto.PerformClick()
            ' Example: in "  hola mundo", "mundo" starts at 7, past two spaces and "hola "; in
            ' "uno dos uno", the second "uno" at 8 stays selected.
            Assert.Equal(inicio, ventana.txtArchivo.SelectionStart)
            Assert.Equal(seleccion, ventana.txtArchivo.SelectedText)
        End Using
    End Sub
End Class
