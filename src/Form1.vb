''' <summary>
''' A form that loads a text file into a text box, lets the user edit it, saves it back, clears it
''' and searches it. The status label holds the open file's path, or "Listo." when none is open.
''' Abrir sets that path, Cerrar resets it, and Guardar reads it.
''' </summary>
Public Class Form1
    Dim strTexto As String

    Private Sub subMenuSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles subMenuSalir.Click
        End
    End Sub

    Private Sub subMenuAbrir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles subMenuAbrir.Click
        strTexto = "" 'Para empezar de cero. Se borrará lo anterior.
        If Openfd.ShowDialog() = System.Windows.Forms.DialogResult.OK AndAlso Openfd.FileName <> "" Then
            strTexto = My.Computer.FileSystem.ReadAllText(Openfd.FileName, System.Text.Encoding.Default)

            ' The status label doubles as the current file path; Guardar writes to it while a
            ' file is open.
            stLabel.Text = Openfd.FileName
            txtArchivo.Text = strTexto
        End If
    End Sub

    Private Sub subMenuCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles subMenuCerrar.Click
        strTexto = ""
        ' Guardar checks for this exact text, so it must match there.
        stLabel.Text = "Listo."
        txtArchivo.Text = strTexto
    End Sub

    Private Sub subMenuGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles subMenuGuardar.Click
        ' "Listo." means no file is open: there is nowhere to write.
        If stLabel.Text = "Listo." Then
            Exit Sub
        End If

        ' False overwrites the file instead of appending.
        My.Computer.FileSystem.WriteAllText(stLabel.Text, txtArchivo.Text, False)
    End Sub

    Private Sub subMenuBuscarTexto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles subMenuBuscarTexto.Click
        Dim textoABuscar As String
        textoABuscar = InputBox("Ingrese la cadena de texto a buscar:", "Búsqueda de texto")

        If textoABuscar = "" Then
            Exit Sub
        End If

        Dim PosActual As Long = 1
        Dim tamanioCadena As Long = Len(textoABuscar)

        Dim strAhora As String = txtArchivo.Text

        ' The loop never exits early, so the last match stays selected. For example, "ab" in
        ' "abab" selects from index 2.
        For PosActual = 1 To txtArchivo.TextLength
            If Mid$(strAhora, PosActual, tamanioCadena) = textoABuscar Then
                ' Mid$ counts from 1 but SelectionStart counts from 0, hence the minus one.
                txtArchivo.SelectionStart = PosActual - 1
                txtArchivo.SelectionLength = Len(textoABuscar)
            End If
        Next
    End Sub
End Class
