Namespace My.Resources

    ''' <summary>
    ''' The program's images, embedded from the Resources folder under their own names. The art
    ''' itself is not in this repository: each file is a blank placeholder.
    ''' </summary>
    Friend Module Resources

        ''' <summary>
        ''' Opens the manifest stream named name plus ".png" in this assembly and decodes a new
        ''' Bitmap from it, so every property get returns a separate Bitmap that the caller owns.
        ''' Manifest names are matched exactly and case-sensitively. A missing resource gives a null
        ''' stream, which the Bitmap constructor rejects with an exception.
        ''' </summary>
        Private Function Image(ByVal name As String) As System.Drawing.Bitmap
            Return New System.Drawing.Bitmap(GetType(Resources).Assembly.GetManifestResourceStream(name & ".png"))
        End Function

        ''' <summary>
        ''' Every property passes its own name as the resource name, so renaming one means renaming
        ''' the embedded file as well.
        ''' </summary>
        Friend ReadOnly Property Background_Kids() As System.Drawing.Bitmap
            Get
                Return Image("Background_Kids")
            End Get
        End Property

        Friend ReadOnly Property Cyan_Background() As System.Drawing.Bitmap
            Get
                Return Image("Cyan_Background")
            End Get
        End Property

        Friend ReadOnly Property Processing() As System.Drawing.Bitmap
            Get
                Return Image("Processing")
            End Get
        End Property

        ''' <summary>
        ''' Lower-case here because the embedded name is matched exactly as written.
        ''' </summary>
        Friend ReadOnly Property background_winter() As System.Drawing.Bitmap
            Get
                Return Image("background_winter")
            End Get
        End Property

        Friend ReadOnly Property childrens_kids_background_template_29() As System.Drawing.Bitmap
            Get
                Return Image("childrens_kids_background_template_29")
            End Get
        End Property

        Friend ReadOnly Property images() As System.Drawing.Bitmap
            Get
                Return Image("images")
            End Get
        End Property

        Friend ReadOnly Property last() As System.Drawing.Bitmap
            Get
                Return Image("last")
            End Get
        End Property

        ''' <summary>
        ''' The whole file name, size suffix included, must match the embedded resource.
        ''' </summary>
        Friend ReadOnly Property men_drawing_students_desks_notebooks_teacher_board_white_background_77118_1920x1080() As System.Drawing.Bitmap
            Get
                Return Image("men_drawing_students_desks_notebooks_teacher_board_white_background_77118_1920x1080")
            End Get
        End Property

        Friend ReadOnly Property quiz_background1() As System.Drawing.Bitmap
            Get
                Return Image("quiz_background1")
            End Get
        End Property

        Friend ReadOnly Property student_reg1() As System.Drawing.Bitmap
            Get
                Return Image("student_reg1")
            End Get
        End Property

        Friend ReadOnly Property upload_res() As System.Drawing.Bitmap
            Get
                Return Image("upload_res")
            End Get
        End Property

        ''' <summary>
        ''' As with the others nothing is cached: a form that draws this repeatedly decodes it again
        ''' on each get.
        ''' </summary>
        Friend ReadOnly Property zalbera12() As System.Drawing.Bitmap
            Get
                Return Image("zalbera12")
            End Get
        End Property
    End Module
End Namespace
