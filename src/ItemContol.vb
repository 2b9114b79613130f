' Designer-declared fields for a user control: a group box, a picture box and a privately held
' selected item.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ItemContol
    Inherits System.Windows.Forms.UserControl

    Private components As System.ComponentModel.IContainer

    Friend WithEvents gb_Item_Image As System.Windows.Forms.GroupBox
    Friend WithEvents pb_Item_Image As System.Windows.Forms.PictureBox

    Private _SelectedItem As Items.Item

End Class
