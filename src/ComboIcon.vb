''' <summary>
''' A ComboBox that draws each item itself, with an image from its ImageList followed by the item's
''' text. Setting ImageList makes each row the image height plus 2 pixels, but never shorter than
''' the font, so a 16-pixel image gives 18-pixel rows. OnDrawItem expects ComboBoxIconItem entries.
''' An ImageIndex of -1 draws the text alone. Any other item type, or index -1, throws inside the
''' Try and is drawn as plain text from ToString or from Text. A ComboBoxIconItem built from text
''' alone keeps ImageIndex 0, so it shows the first image.
''' </summary>
Public Class ComboIcon
	Inherits ComboBox

	Private ItemImages As New ImageList

	Public Property ImageList() As ImageList
		Get
			Return ItemImages
		End Get
		Set(ByVal Images As ImageList)
			ItemImages = Images
			ItemHeight = ItemImages.ImageSize.Height + 2
			If ItemHeight < Me.FontHeight Then
				ItemHeight = Me.FontHeight
			End If
		End Set
	End Property


	Public Sub New()
		DrawMode = Windows.Forms.DrawMode.OwnerDrawFixed
	End Sub

	Protected Overrides Sub OnDrawItem(ByVal e As System.Windows.Forms.DrawItemEventArgs)
		e.DrawBackground()
		e.DrawFocusRectangle()

		Dim ii As New ComboBoxIconItem
		Dim Size As New Size
		Size = ItemImages.ImageSize
		Dim Pos As New Rectangle
		Pos = e.Bounds

		Using ForeBrush As New SolidBrush(e.ForeColor)
			Try
				ii = CType(Items(e.Index), ComboBoxIconItem)

				If ii.ImageIndex <> -1 Then
					ItemImages.Draw(e.Graphics, Pos.Left + 1, Pos.Top + 1, ii.ImageIndex)
					' Text starts 3 pixels past the image width, so with a 16-wide image it begins
					' at Left + 19.
					e.Graphics.DrawString(ii.Text, e.Font, ForeBrush, Pos.Left + Size.Width + 3, Pos.Top + 1)
				Else
					e.Graphics.DrawString(ii.Text, e.Font, ForeBrush, Pos.Left, Pos.Top)
				End If
			Catch ex As Exception
				If e.Index <> -1 Then
					e.Graphics.DrawString(Items(e.Index).ToString, e.Font, ForeBrush, Pos.Left, Pos.Top)
				Else
					e.Graphics.DrawString(Text, e.Font, ForeBrush, Pos.Left, Pos.Top)
				End If
			End Try
		End Using

		MyBase.OnDrawItem(e)
	End Sub
End Class


Public Class ComboBoxIconItem
	Private strText As String
	Private intImageIndex As Integer

	Public Sub New()
		strText = ""
	End Sub

	Public Sub New(ByVal text As String)
		strText = text
	End Sub

	Public Sub New(ByVal ItemText As String, ByVal ItemImageIndex As Integer)
		strText = ItemText
		intImageIndex = ItemImageIndex
	End Sub

	Public Property Text() As String
		Get
			Return strText
		End Get
		Set(ByVal value As String)
			strText = value
		End Set
	End Property

	Public Property ImageIndex() As Integer
		Get
			Return intImageIndex
		End Get
		Set(ByVal value As Integer)
			intImageIndex = value
		End Set
	End Property

	Public Overrides Function ToString() As String
		Return strText
	End Function

End Class
