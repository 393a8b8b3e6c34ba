''' <summary>
''' Holds the application's shared state and helpers: interface strings, gravity tables, working
''' folder paths, a colour, and small file-system utilities. Either language routine fills lang,
''' Magick_Gravity and Lang_Gravity in place. Until one of them runs, every element of those arrays
''' is Nothing, and calling the other one later switches every string at once. Magick_Gravity and
''' Lang_Gravity are parallel: the same index gives the gravity keyword and the label shown for it.
''' The folder helpers create or empty directories, and Extention_OK filters input files by
''' extension.
''' </summary>
Module Module1
    Public exedir As String
    ''' <summary>
    ''' lang(34) holds 35 entries, indexes 0 to 34, matching the 35 assignments in each language
    ''' routine; adding a string means raising this bound in step.
    ''' </summary>
    Public lang(34) As String
    Public choix_lang As String
    ''' <summary>
    ''' Ten entries, indexes 0 to 9, in both gravity arrays; Magick_Gravity keeps the keywords while
    ''' Lang_Gravity at the same index keeps the displayed label.
    ''' </summary>
    Public Magick_Gravity(9) As String
    Public Lang_Gravity(9) As String
    ''' <summary>
    ''' The folder paths start as Nothing, which Creation_repertoire treats like an empty string and
    ''' skips.
    ''' </summary>
    Public Repertoire_des As String = Nothing
    Public Repertoire_out As String = Nothing
    Public Repertoire_gif As String = Nothing
    Public ilogo_45 As String
    Public Fich_Anim_Gif As String
    ''' <summary>
    ''' Each channel is a Byte, so it ranges from 0 to 255; Color_RGB is a separate string that
    ''' nothing here keeps in step with them.
    ''' </summary>
    Public Color_R As Byte
    Public Color_G As Byte
    Public Color_B As Byte
    Public Color_RGB As String

    ''' <summary>
    ''' Overwrites every slot of lang and both gravity arrays with French text. Callers rely on the
    ''' index numbers, so lang(n) must mean the same thing here and in Language_En.
    ''' </summary>
    Sub language_fr()
        lang(0) = "Convertir"
        lang(1) = "Redimensionner"
        lang(2) = "Renommer"
        lang(3) = "Image Animé (GIF)"
        lang(4) = "Commencer à"
        lang(5) = "Nombre de chiffres"
        lang(6) = "Filigrane"
        lang(7) = "Taille (en % de l'image)"
        lang(8) = "Emplacement"
        lang(9) = "Fond d'écran"
        lang(10) = "Sélectionner ou déposer des images ici ..."
        lang(11) = "Ouvrir dossier destination"
        lang(12) = "Fichier"
        lang(13) = "Quitter"
        lang(14) = "A propos..."
        lang(15) = "Langue"
        lang(16) = "Français"
        lang(17) = "Anglais"
        lang(18) = "img_"
        lang(19) = "Aucune action a réaliser !!!"
        lang(20) = "Prêt"
        lang(21) = "Traitement en cours..."
        lang(22) = "Centrer"
        lang(23) = "Etirer"
        lang(24) = "A propos"
        lang(25) = "Outil de traitement par lot des images afin de les renommer, de les redimentionner, d'ajouter un filigrane, et tout ça en une seule opération."
        lang(26) = "Ouvrir..."
        lang(27) = "Filigrane..."
        lang(28) = "Afficher"
        lang(29) = "Transparence (0 à 90%)"
        lang(30) = "Optimiser"
        ' The vbCrLf breaks lay this out as one question followed by one line per Yes, No and
        ' Cancel choice.
        lang(31) = "Voulez vous rendre cette couleur transparente ? " & vbCrLf & vbCrLf & "[Oui] - Changer la couleur" & vbCrLf & _
                    "[Non] - Couleur précédente" & vbCrLf & "[Annuler] - Aucune couleur"
        lang(32) = "Haut"
        lang(33) = "Normal"
        lang(34) = "Bas"

        ' Magick_Gravity receives the same keywords in both routines; only Lang_Gravity changes
        ' with the language.
        Magick_Gravity(0) = "All"
        Magick_Gravity(1) = "Northwest"
        Magick_Gravity(2) = "North"
        Magick_Gravity(3) = "Northeast"
        Magick_Gravity(4) = "Center"
        Magick_Gravity(5) = "Southwest"
        Magick_Gravity(6) = "South"
        Magick_Gravity(7) = "Southeast"
        Magick_Gravity(8) = "West"
        Magick_Gravity(9) = "East"

        Lang_Gravity(0) = "Tous"
        Lang_Gravity(1) = "En haut à gauche"
        Lang_Gravity(2) = "En haut, centré"
        Lang_Gravity(3) = "En haut à droite"
        Lang_Gravity(4) = "Centre absolu"
        Lang_Gravity(5) = "En bas à gauche"
        Lang_Gravity(6) = "En bas, centré"
        Lang_Gravity(7) = "En bas à droite"
        Lang_Gravity(8) = "A gauche, centré"
        Lang_Gravity(9) = "A droite, centré"
    End Sub

    ''' <summary>
    ''' Mirrors language_fr with English text and must assign the same indexes, so switching
    ''' language leaves no stale French entry behind.
    ''' </summary>
    Sub Language_En()
        lang(0) = "Change"
        lang(1) = "Resize"
        lang(2) = "Rename"
        lang(3) = "Animated GIF"
        lang(4) = "Start digits at"
        lang(5) = "Nb Digits"
        lang(6) = "Watermark"
        lang(7) = "Size (in % of image)"
        lang(8) = "Location"
        lang(9) = "Wallpaper"
        lang(10) = "Select or drop images here ..."
        lang(11) = "Open destination folder"
        lang(12) = "File"
        lang(13) = "Exit"
        lang(14) = "About ..."
        lang(15) = "Language"
        lang(16) = "French"
        lang(17) = "English"
        ' This prefix is identical in both languages.
        lang(18) = "img_"
        lang(19) = "No action achieve !"
        lang(20) = "Ready"
        lang(21) = "Processing ..."
        lang(22) = "Center"
        lang(23) = "Stretch"
        lang(24) = "About"
        lang(25) = "Tool batch of images to rename, resize them, add watermark, and all in one operation."
        lang(26) = "Open..."
        lang(27) = "Watermark..."
        lang(28) = "Display"
        lang(29) = "Opacity (0 to 90%)"
        lang(30) = "Optimized"
        lang(31) = "Would you make that color transparent ?" & vbCrLf & vbCrLf & "[Yes] - Change Color" & vbCrLf & _
                    "[No] - Colour previous" & vbCrLf & "[Cancel] - No Color"
        lang(32) = "High"
        lang(33) = "Normal"
        lang(34) = "Low"

        Magick_Gravity(0) = "All"
        Magick_Gravity(1) = "Northwest"
        Magick_Gravity(2) = "North"
        Magick_Gravity(3) = "Northeast"
        Magick_Gravity(4) = "Center"
        Magick_Gravity(5) = "Southwest"
        Magick_Gravity(6) = "South"
        Magick_Gravity(7) = "Southeast"
        Magick_Gravity(8) = "West"
        Magick_Gravity(9) = "East"

        Lang_Gravity(0) = "All"
        Lang_Gravity(1) = "Northwest"
        Lang_Gravity(2) = "North"
        Lang_Gravity(3) = "Northeast"
        Lang_Gravity(4) = "Center"
        Lang_Gravity(5) = "Southwest"
        Lang_Gravity(6) = "South"
        Lang_Gravity(7) = "Southeast"
        Lang_Gravity(8) = "West"
        Lang_Gravity(9) = "East"
    End Sub

    ''' <summary>
    ''' Creates ipath, together with any missing parent folders, only when it is neither Nothing nor
    ''' empty and does not yet exist; an existing folder is left untouched. Any failure, such as an
    ''' invalid path or denied access, is shown in a message box rather than raised to the caller.
    ''' </summary>
    Sub Creation_repertoire(ByVal ipath As String)
        Try
            If ipath <> Nothing Then
                If Not System.IO.Directory.Exists(ipath) Then
                    Good_DIR(ipath)
                    System.IO.Directory.CreateDirectory(ipath)
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Appends a backslash only when one is missing, so "C:\out" becomes "C:\out\" and "C:\out\"
    ''' comes back unchanged. A Nothing argument throws NullReferenceException at EndsWith.
    ''' </summary>
    Function Good_DIR(ByVal ipath As String) As String
        If Not ipath.EndsWith("\") Then
            Good_DIR = ipath & "\"
        Else
            Good_DIR = ipath
        End If
    End Function

    ''' <summary>
    ''' Deletes files directly inside ipath, not in subfolders, whose names match the wildcard
    ''' pattern ext, such as "*.gif"; when the folder does not exist, nothing is done.
    ''' </summary>
    Sub Effacer_repertoire(ByVal ipath As String, ByVal ext As String)
        Dim FILE_NAME As String
        ' Any error is swallowed: a file that cannot be deleted is skipped, with no notice.
        Try
            If System.IO.Directory.Exists(ipath) Then
                For Each FILE_NAME In IO.Directory.GetFiles(ipath, ext, IO.SearchOption.TopDirectoryOnly)
                    ' Skips a file that disappeared between the listing and the delete.
                    If System.IO.File.Exists(FILE_NAME) Then
                        Try
                            System.IO.File.Delete(FILE_NAME)
                        Catch ex As Exception
                        End Try
                    End If
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Judges by the extension alone, made case-insensitive through LCase, so "Photo.JPG" passes;
    ''' file contents are not checked. Ten extensions are accepted, and a name with no extension
    ''' falls to Case Else and returns False.
    ''' </summary>
    Function Extention_OK(ByVal ipath As String) As Boolean
        Dim ext As String
        ext = IO.Path.GetExtension(ipath)
        ext = LCase(ext)

        Select Case ext
            Case ".bmp"
                Extention_OK = True
            Case ".gif"
                Extention_OK = True
            Case ".jpe"
                Extention_OK = True
            Case ".jpg"
                Extention_OK = True
            Case ".jpeg"
                Extention_OK = True
            Case ".jfif"
                Extention_OK = True
            Case ".tif"
                Extention_OK = True
            Case ".tiff"
                Extention_OK = True
            Case ".png"
                Extention_OK = True
            Case ".tga"
                Extention_OK = True
            Case Else
                Extention_OK = False
        End Select

    End Function

End Module
