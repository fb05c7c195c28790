''' <summary>
''' One theme in the Themes window: the theme's image.jpg as background, its name below, and a
''' check mark on the theme that AppSettings.ThemePath names.
''' </summary>
Public Class ThemeItem
    Private mythemename As String = ""

    ''' <summary>
    ''' Raised for a click anywhere on the item; the sender is the item.
    ''' </summary>
    Public Event AllClick(ByVal sender As Object, ByVal e As EventArgs)

    ''' <summary>
    ''' The theme's folder name under AddonBasePath\themes. The preview is loaded when the name
    ''' changes; setting the same name again only renews the mark of the current theme.
    ''' </summary>
    Public Property ThemeName() As String
        Get
            Return mythemename
        End Get
        Set(ByVal value As String)
            If value <> mythemename Then
                mythemename = value
                BackgroundImage = Functions.ImageFromFile(AppSettings.AddonBasePath & "\themes\" & value & "\image.jpg")
                Label1.Text = StrConv(value, VbStrConv.ProperCase)
            End If
            If value.ToLower = AppSettings.ThemePath.ToLower Then
                Selected.Visible = True
                Label1.BackColor = Color.DodgerBlue
            Else
                Selected.Visible = False
                Label1.BackColor = Color.FromArgb(40, 40, 40)
            End If
        End Set
    End Property

    Private Sub ThemeItem_Click(sender As Object, e As EventArgs) Handles Me.Click, Label1.Click, Selected.Click
        RaiseEvent AllClick(Me, e)
    End Sub
End Class
