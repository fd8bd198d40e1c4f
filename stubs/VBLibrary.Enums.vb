' Stand-in for the VB6 migration runtime (VBLibrary) that LDRMgr's forms are built on:
' the VB6 constants that the designers use, and the twips conversion.

Namespace VBLibrary

    ''' <summary>BorderStyle of a Label or PictureBox: 1 = fixed single (0, the default, none).</summary>
    Public Enum VB6BorderStyleConstants
        vbFixedSingle = 1
    End Enum

    ''' <summary>BackStyle of a Label: 0 = transparent, 1 = opaque (the default).</summary>
    Public Enum VB6BackStyleConstants
        vbTransparent = 0
        vbOpaque = 1
    End Enum

    ''' <summary>Appearance: 0 = flat.</summary>
    Public Enum VB6AppearanceConstants
        vbAppearFlat = 0
    End Enum

End Namespace

Namespace VBLibrary.VBRUN

    ''' <summary>Form BorderStyle, VB6 numbering (0 none, 1 fixed single, 2 sizable, ...).</summary>
    Public Enum FormBorderStyleConstants
        vbFixedSingle = 1
    End Enum

    ''' <summary>ComboBox Style, VB6 numbering (0 dropdown combo, 1 simple, 2 dropdown list).</summary>
    Public Enum ComboBoxConstants
        vbComboDropdownList = 2
    End Enum

    ''' <summary>TextBox ScrollBars, VB6 numbering (0 none, 1 horizontal, 2 vertical, 3 both).</summary>
    Public Enum ScrollBarConstants
        vbBoth = 3
    End Enum

    Public Enum MousePointerConstants
        vbDefault = 0
        vbHourglass = 11
    End Enum

End Namespace

Namespace VBLibrary.MSComctlLib

    ''' <summary>TreeView LabelEdit: automatic lets the user rename nodes, manual does not.</summary>
    Public Enum LabelEditConstants
        tvwAutomatic = 0
        tvwManual = 1
    End Enum

End Namespace

Namespace VBLibrary.Support

    ''' <summary>VB6 measures forms and the screen in twips: 15 twips to a pixel.</summary>
    Public NotInheritable Class Twips
        Private Const PerPixel As Integer = 15

        Public Shared Function ToPixels(ByVal value As Single) As Integer
            Return CInt(value / PerPixel)
        End Function

        Public Shared Function FromPixels(ByVal value As Integer) As Single
            Return value * PerPixel
        End Function
    End Class

End Namespace
