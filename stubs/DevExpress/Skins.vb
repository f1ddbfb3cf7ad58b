' Stand-in for DevExpress skins, look and feel and the ribbon skin gallery helper (not served by any registry): only what Report Fabricator uses.
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon

Namespace DevExpress.Skins

    ''' <summary>
    ''' In DevExpress, EnableFormSkins and EnableMdiFormSkins turn on skinned form borders. Both do
    ''' nothing in this stub.
    ''' </summary>
    Public NotInheritable Class SkinManager
        Private Sub New()
        End Sub
        Public Shared Sub EnableFormSkins()
        End Sub
        Public Shared Sub EnableMdiFormSkins()
        End Sub
    End Class

End Namespace

Namespace DevExpress.UserSkins

    Public NotInheritable Class BonusSkins
        Private Sub New()
        End Sub
        ''' <summary>
        ''' In DevExpress, Register makes the bonus skins available. It does nothing here, and the
        ''' stub's skin gallery lists those names anyway.
        ''' </summary>
        Public Shared Sub Register()
        End Sub
    End Class

End Namespace

Namespace DevExpress.LookAndFeel

    Public Class UserLookAndFeel
        Public Shared ReadOnly Property [Default] As New UserLookAndFeel()
        ''' <summary>
        ''' Setting SkinName here only stores the string. In DevExpress it applies the skin to every
        ''' control that uses the default look and feel.
        ''' </summary>
        Public Property SkinName As String = "DevExpress Style"
    End Class

End Namespace

Namespace DevExpress.XtraBars.Helpers

    Public NotInheritable Class SkinHelper
        Private Sub New()
        End Sub

        Private Shared ReadOnly SkinGroups As String()() = {
            New String() {"Standard Skins", "DevExpress Style", "DevExpress Dark Style", "Office 2013", "Office 2010 Blue", "Office 2010 Black", "Office 2010 Silver",
                          "Office 2007 Blue", "Office 2007 Black", "Office 2007 Silver", "Seven Classic", "Visual Studio 2013 Light", "Visual Studio 2013 Dark", "Black", "Blue"},
            New String() {"Bonus Skins", "Caramel", "Coffee", "Dark Side", "Foggy", "Glass Oceans", "High Contrast", "Lilian", "Liquid Sky", "London Liquid Sky",
                          "Money Twins", "Stardust", "The Asphalt World", "iMaginary", "McSkin", "Sharp", "Sharp Plus", "Darkroom", "Metropolis", "Metropolis Dark", "Seven", "Whiteprint"},
            New String() {"Theme Skins", "Xmas 2008 Blue", "Pumpkin", "Valentine", "Summer 2008", "Springtime"}}

        ''' <summary>
        ''' The gallery is filled from the fixed SkinGroups table, not from the skins actually
        ''' registered as in DevExpress, and useDefaultCustomization is ignored.
        ''' </summary>
        Public Shared Sub InitSkinGallery(gallery As RibbonGalleryBarItem, useDefaultCustomization As Boolean, useDefaultItemHint As Boolean)
            If gallery Is Nothing Then Return
            gallery.Gallery.Groups.Clear()
            Dim current = DevExpress.LookAndFeel.UserLookAndFeel.Default.SkinName
            For Each names In SkinGroups
                Dim group As New GalleryItemGroup() With {.Caption = names(0)}
                For Each name In names.Skip(1)
                    group.Items.Add(New GalleryItem(name, name) With {.Hint = If(useDefaultItemHint, name, Nothing), .Checked = name = current})
                Next
                gallery.Gallery.Groups.Add(group)
            Next
            RemoveHandler gallery.GalleryItemClick, AddressOf OnGalleryItemClick
            AddHandler gallery.GalleryItemClick, AddressOf OnGalleryItemClick
        End Sub

        Private Shared Sub OnGalleryItemClick(sender As Object, e As GalleryItemClickEventArgs)
            Dim gallery = TryCast(sender, RibbonGalleryBarItem)
            If e.Item Is Nothing OrElse gallery Is Nothing Then Return
            DevExpress.LookAndFeel.UserLookAndFeel.Default.SkinName = CStr(e.Item.Tag)
            For Each g In gallery.Gallery.Groups
                For Each i In g.Items
                    i.Checked = i Is e.Item
                Next
            Next
        End Sub
    End Class

End Namespace
