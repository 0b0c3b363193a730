' Stand-in for Word (Microsoft.Office.Interop.Word): the Application of a plain document, a text
' box whose selection is Word's Selection, with the pictures inserted into it shown below the text.
Namespace Microsoft.Office.Interop.Word
    Public Class Application
        Public ReadOnly Property Selection As Selection

        Friend Sub New(ByVal document As TextBox, ByVal pictures As FlowLayoutPanel)
            Selection = New Selection(document, pictures)
        End Sub
    End Class

    Public Class Selection
        Private ReadOnly document As TextBox
        Public ReadOnly Property InlineShapes As InlineShapes

        Friend Sub New(ByVal document As TextBox, ByVal pictures As FlowLayoutPanel)
            Me.document = document
            InlineShapes = New InlineShapes(document, pictures)
        End Sub

        ''' <summary>Setting it replaces the selected text; the new text stays selected.</summary>
        Public Property Text As String
            Get
                Return document.SelectedText
            End Get
            Set(ByVal value As String)
                Dim start As Integer = document.SelectionStart
                document.SelectedText = value
                document.Select(start, value.Length)
            End Set
        End Property

        ''' <summary>Adds the text after the selection and extends the selection over it.</summary>
        Public Sub InsertAfter(ByVal text As String)
            Dim start As Integer = document.SelectionStart
            Dim length As Integer = document.SelectionLength
            document.Text = document.Text.Insert(start + length, text)
            document.Select(start, length + text.Length)
        End Sub
    End Class

    Public Class InlineShapes
        Private ReadOnly document As TextBox
        Private ReadOnly pictures As FlowLayoutPanel

        Friend Sub New(ByVal document As TextBox, ByVal pictures As FlowLayoutPanel)
            Me.document = document
            Me.pictures = pictures
        End Sub

        ''' <summary>Reads the picture at once (the caller may delete the file), marks its place in
        ''' the text with an object character and shows it below the text.</summary>
        Public Sub AddPicture(ByVal FileName As String)
            Dim picture As Bitmap
            Using loaded As Image = Image.FromFile(FileName)
                picture = New Bitmap(loaded)
            End Using
            document.SelectedText = ChrW(&HFFFC)
            pictures.Controls.Add(New PictureBox With {.Image = picture, .SizeMode = PictureBoxSizeMode.Zoom, .Size = New Size(240, 240 * picture.Height \ picture.Width), .BorderStyle = BorderStyle.FixedSingle})
        End Sub
    End Class
End Namespace
