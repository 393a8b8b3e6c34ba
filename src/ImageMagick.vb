''' <remarks>
''' exécute les commandes de la suite logicielle ImageMagick
''' </remarks> 
Module ImageMagick
    ''' <remarks>
    ''' Image convert
    ''' Convertit les images de formats différents
    ''' </remarks>
    Private Sub image_convert(ByVal arguments As String)
        ' Runs convert.exe from exedir in a hidden window and blocks until it exits, so callers
        ' can use its output file right after. If the executable is missing, nothing runs and no
        ' message appears.
        Try
            If IO.File.Exists(exedir & "convert.exe") Then
                Dim myProcess As New Process()
                myProcess.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
                myProcess.StartInfo.FileName = exedir & "convert.exe"
                myProcess.StartInfo.Arguments = arguments
                myProcess.Start()
                ' Priority can only be set once the process is running: 0 gives High, 1 gives
                ' Normal, and any other value gives BelowNormal. If setting it throws, the message
                ' box appears and WaitForExit is skipped.
                Select Case My.Settings.Niv_Processus
                    Case 0
                        myProcess.PriorityClass = ProcessPriorityClass.High
                    Case 1
                        myProcess.PriorityClass = ProcessPriorityClass.Normal
                    Case Else
                        myProcess.PriorityClass = ProcessPriorityClass.BelowNormal
                End Select
                myProcess.WaitForExit()
                myProcess.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <remarks>
    ''' Image composite
    ''' Ajoute une image superposée à une autre
    ''' </remarks>
    Private Sub image_composite(ByVal arguments As String)
        ' Same sequence as image_convert for composite.exe; callers pass the overlay file, then
        ' the background file, then the output file.
        Try
            If IO.File.Exists(exedir & "composite.exe") Then
                Dim myProcess As New Process()
                myProcess.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
                myProcess.StartInfo.FileName = exedir & "composite.exe"
                myProcess.StartInfo.Arguments = arguments
                myProcess.Start()
                Select Case My.Settings.Niv_Processus
                    Case 0
                        myProcess.PriorityClass = ProcessPriorityClass.High
                    Case 1
                        myProcess.PriorityClass = ProcessPriorityClass.Normal
                    Case Else
                        myProcess.PriorityClass = ProcessPriorityClass.BelowNormal
                End Select
                myProcess.WaitForExit()
                myProcess.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <remarks>
    ''' Convert les images de leurs formats vice versa
    ''' </remarks>
    Private Sub image_mogrify(ByVal arguments As String)
        ' Same sequence as image_convert, for mogrify.exe.
        Try
            If IO.File.Exists(exedir & "mogrify.exe") Then
                Dim myProcess As New Process()
                myProcess.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
                myProcess.StartInfo.FileName = exedir & "mogrify.exe"
                myProcess.StartInfo.Arguments = arguments
                myProcess.Start()
                Select Case My.Settings.Niv_Processus
                    Case 0
                        myProcess.PriorityClass = ProcessPriorityClass.High
                    Case 1
                        myProcess.PriorityClass = ProcessPriorityClass.Normal
                    Case Else
                        myProcess.PriorityClass = ProcessPriorityClass.BelowNormal
                End Select
                myProcess.WaitForExit()
                myProcess.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <remarks>
    ''' Convertit les images de leurs formats vice versa
    ''' </remarks>
    Public Sub convertir(ByVal source As String, ByVal destination As String)
        ' The extension test is a case-insensitive substring match, so ".GIF" counts. Only GIF to
        ' PNG adds the draw step, which sets pixel 0,0 to the transparent fill "none". Every other
        ' pair is a plain convert.
        If InStr(IO.Path.GetExtension(source), "gif", CompareMethod.Text) <> 0 Then
            If InStr(IO.Path.GetExtension(destination), "png", CompareMethod.Text) <> 0 Then
                ' Each path is wrapped in double quotes, so a path with spaces stays a single
                ' argument.
                Call image_convert("""" & source & """ -fill none -draw ""matte 0,0 point"" """ & destination & """")
            Else
                Call image_convert("""" & source & """ """ & destination & """")
            End If
        Else
            Call image_convert("""" & source & """ """ & destination & """")
        End If
    End Sub
    ''' <remarks>
    ''' Créer un gif animé 
    ''' </remarks>
    Public Sub convertir_AnimGIF(ByVal Repertoire As String, ByVal ext_img As String, ByVal delay As String)
        Try
            ' The name is the current time converted with the current culture, with spaces,
            ' slashes and colons removed. Two calls within the same second give the same name.
            Dim nom_gif As String = Date.Now
            nom_gif = Replace(nom_gif, " ", "")
            nom_gif = Replace(nom_gif, "/", "")
            nom_gif = Replace(nom_gif, ":", "")
            nom_gif = nom_gif & ".gif"
            ' Repertoire is concatenated directly, so it must end with a separator. convert
            ' expands the quoted wildcard itself, -delay is in hundredths of a second, and -loop 0
            ' repeats the animation forever.
            Call image_convert("-delay " & delay & " -loop 0 """ & Repertoire & "*" & ext_img & """ """ & Repertoire & nom_gif & """")
            Call Effacer_repertoire(Repertoire, "*" & ext_img)
            ' This is set even when convert.exe is missing or fails, so Afficher_Miniature_image
            ' checks that the file exists before showing it.
            Fich_Anim_Gif = Repertoire & nom_gif
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <remarks>
    ''' Image resize
    ''' Rédimensionnement d'une image
    ''' </remarks>
    Public Sub Image_resize(ByVal Source_path As String, ByVal W As Integer, ByVal H As Integer, ByVal DestinationPath As String)
        Dim arguments As String
        ' -resize fits the image inside the WxH box and keeps its aspect ratio: a 400x100 source
        ' with W=200 and H=100 becomes 200x50.
        arguments = """" & Source_path & """ -resize " & W & "x" & H & " """ & DestinationPath & """"
        Call image_convert(arguments)
    End Sub
    ''' <remarks>
    ''' Image size
    ''' Rédimensionnement d'une image
    ''' </remarks>
    Public Sub Image_size(ByVal Source_path As String, ByVal W As Integer, ByVal H As Integer, ByVal DestinationPath As String)
        Dim arguments As String
        arguments = """" & Source_path & """ -size " & W & "x" & H & " """ & DestinationPath & """"
        Call image_convert(arguments)
    End Sub
    ''' <remarks>
    ''' Déformation d'une image
    ''' </remarks>
    Private Sub Deformer_Image(ByVal FichierSource As String, ByVal Size As String, ByVal FichierDestination As String)
        Try
            ' Size must be "WxH": "300x120" gives W=300 and H=120. A string without "x" or with
            ' non-numeric parts throws and ends in the message box.
            Form3.PictureBox1.Visible = False
            Form3.PictureBox1.SizeMode = PictureBoxSizeMode.AutoSize
            Form3.PictureBox1.Image = Image.FromFile(FichierSource)
            '
            ' Récupèrer la largeur et la hauteur de l'image
            Dim W, H As Integer
            Dim my_size As String() = Split(Size, "x")
            W = CInt(my_size(0))
            H = CInt(my_size(1))

            ' Changer la taille de l'image
            Dim bmpimage As New Bitmap(Form3.PictureBox1.Image)
            Dim Img_sortie As New Bitmap(W, H)
            Dim g As Graphics = Graphics.FromImage(Img_sortie)
            ' Drawing into the full W by H rectangle stretches the source to exactly that size and
            ' ignores its aspect ratio.
            g.DrawImage(bmpimage, 0, 0, W, H)
            Form3.PictureBox2.Left = 5
            Form3.PictureBox2.Top = 5
            Form3.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            Form3.PictureBox2.Width = W
            Form3.PictureBox2.Height = H
            Form3.PictureBox2.Image = Img_sortie
            ' Sauvegarder l'image
            Form3.PictureBox2.Image.Save(FichierDestination, System.Drawing.Imaging.ImageFormat.Png)
            bmpimage.Dispose()
            g.Dispose()
            Img_sortie = Nothing
            ' Libérer les ressources
            Form3.PictureBox1.Image.Dispose()
            Form3.PictureBox2.Image.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <remarks>
    ''' Donne la taille d'une image
    ''' </remarks>
    Public Function Size_Image(ByVal FichierSource As String) As String
        ' Returns the loaded image's pixel size as "WxH", or Nothing after a message box if loading
        ' fails.
        Try
            ' The image is disposed before returning so the file is not left locked when later
            ' convert calls write to the same path.
            Form4.PictureBox1.Visible = False
            Form4.PictureBox1.SizeMode = PictureBoxSizeMode.AutoSize
            Form4.PictureBox1.Image = Image.FromFile(FichierSource)
            Dim W, H As Integer
            W = Form4.PictureBox1.Image.Width
            H = Form4.PictureBox1.Image.Height
            Dim T_Image As String = W & "x" & H

            ' Libérer les ressources
            Form4.PictureBox1.Image.Dispose()
            Return T_Image
        Catch ex As Exception
            MsgBox(ex.Message)
            Return Nothing
        End Try
    End Function
    ''' <remarks>
    ''' Redimensionne une image marque
    ''' </remarks>
    Public Sub tag_image(ByVal tag As String, ByVal tag_size As String, ByVal Gravity As String, ByVal source As String, ByVal destination As String, ByVal pos_X As Integer, ByVal pos_Y As Integer)
        Try
            Dim temp1 As String = Nothing
            Dim temp2 As String = Nothing
            Dim W_Tag As Integer
            Dim H_Tag As Integer

            ' Redimensionne l'image source
            Dim my_size As String = Size_Image(source)
            Call image_convert("""" & source & """ -resize " & my_size & " """ & destination & """")
            ' convert has already exited at this point; DoEvents only lets the form handle pending
            ' messages.
            Application.DoEvents()

            ' Récupère la largeur et la hauteur du tag
            my_size = Size_Image(tag)
            Dim my_size1() As String = Split(my_size, "x")
            W_Tag = CInt(my_size1(0))
            H_Tag = CInt(my_size1(1))

            ' Redimensionne le tag
            my_size = Size_Image(destination)
            ' The tag is sized and composited only when the destination's size could be read.
            If my_size <> Nothing Then
                my_size1 = Split(my_size, "x")
                Dim W_Image, H_Image As Integer
                W_Image = CInt(my_size1(0))
                H_Image = CInt(my_size1(1))
                ' tag_size is a percentage of the destination's size: 800x600 at "25" gives
                ' 200x150. CInt rounds halves to even, so 802 at 25% gives 200.5, which becomes
                ' 200.
                W_Image = CInt(W_Image * tag_size / 100)
                H_Image = CInt(H_Image * tag_size / 100)
                my_size = W_Image & "x" & H_Image
                ' This is one fixed temp file that every call overwrites.
                Dim Fich_Tag As String = IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.Temp, "TAG.png")
                ' Below 100, Image_resize fits the tag inside the box and keeps its shape. At 100
                ' or more, Deformer_Image stretches it to exactly that size.
                If CInt(tag_size) < 100 Then
                    Call Image_resize(tag, W_Image, H_Image, Fich_Tag)
                Else
                    Call Deformer_Image(tag, W_Image & "x" & H_Image, Fich_Tag)
                End If

                ' Traitement de la transprence du trgi
                If My.Settings.Opacity > 1 Then
                    temp1 = IO.Path.GetDirectoryName(Fich_Tag) & IO.Path.DirectorySeparatorChar & IO.Path.GetFileNameWithoutExtension(Fich_Tag) & "_temp1.png"
                    temp2 = IO.Path.GetDirectoryName(Fich_Tag) & IO.Path.DirectorySeparatorChar & IO.Path.GetFileNameWithoutExtension(Fich_Tag) & "_temp2.png"
                    Call image_convert("""" & Fich_Tag & """ -fill none -draw ""matte 0,0 point"" """ & temp1 & """")
                    If My.Settings.b_change_color Then
                        Call image_convert("-fuzz 20%% -transparent #" & Color_RGB & " """ & temp1 & """  """ & temp2 & """")
                    Else
                        ' Without the color step, the divide reads temp1 directly.
                        temp2 = temp1
                    End If
                    ' The result overwrites Fich_Tag, so the composite below uses the faded tag.
                    Call image_convert("""" & temp2 & """ -channel Alpha -evaluate Divide " & My.Settings.Opacity & " """ & Fich_Tag & """")
                End If

                ' Chevauchement de 2 images
                If CInt(tag_size) < 100 Then
                    ' destination is both the background and the output, so it is overwritten in
                    ' place. -gravity picks the anchor and +pos_X+pos_Y offsets inward from it:
                    ' SouthEast with +10+10 sits 10 px from the bottom-right corner.
                    Call image_composite("""" & Fich_Tag & """ """ & destination & """ -gravity " & Gravity & " -geometry +" & pos_X & "+" & pos_Y & " """ & destination & """")
                Else
                    ' With no gravity or offset, the tag is laid from the top-left corner.
                    Call image_composite("""" & Fich_Tag & """ """ & destination & """ """ & destination & """")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <remarks>
    ''' Rotation d'une image
    ''' </remarks>
    Public Sub Rotate_image(ByVal Source_path As String)
        Try
            ' ImageMagick turns positive angles clockwise, so -45 rotates counterclockwise. The
            ' transparent background fills the corners that the rotation exposes.
            Dim my_rotation As String = "-rotate -" & 45
            ' ilogo_45 is set before convert runs, so it names the _45.png path in the desktop
            ' Watermark folder even if the conversion fails.
            ilogo_45 = IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.Desktop, "ImagesMixer", "Watermark", System.IO.Path.GetFileNameWithoutExtension(Source_path) & "_45.png")
            Call Creation_repertoire(IO.Path.GetDirectoryName(ilogo_45))
            Call image_convert("""" & Source_path & """ -background transparent " & my_rotation & " """ & ilogo_45 & """")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Module
