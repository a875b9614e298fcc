' Stand-in for the UserResizeControl library, which is not on this machine. frmPageSetup, its
' only user, turns it off (Enabled = False), so it holds the properties the form sets and no
' resizing.

Namespace UserResizeControl

    Public Class UserResizeControl
        Inherits UserControl

        Public Property Parent_Form As Form
        Public Property TopLevelSize As Size
        Public Property _Combobox_DropDownWidth As Boolean
        Public Property _MaxLength_Replace_ToByte As Boolean
        Public Property _SelectAllOption As Boolean
        Public Property _Spread_DropDownWidth As Boolean
    End Class

End Namespace
