' Stand-in for the VB6 migration runtime (VBLibrary) that LDRMgr's forms are built on:
' VB6's statements and functions (Unload, DoEvents, Len, Format, IsNumeric, Clipboard, the
' sequential file statements, UBound) over Windows Forms and Microsoft.VisualBasic.

Imports System.Runtime.InteropServices

Namespace VBLibrary

    Public Module VB6Methods

        ''' <summary>Unloads the form as VB6 does: QueryUnload (UnloadMode 1), then Unload, then it
        ''' closes unless a handler set Cancel.</summary>
        Public Sub Unload6(ByVal Form As VB6Form)
            Form.UnloadByCode()
        End Sub

        Public Sub DoEvents6()
            Application.DoEvents()
        End Sub

        ''' <summary>Characters of a string, bytes of a structure.</summary>
        Public Function Len6(ByVal Value As Object) As Integer
            If Value Is Nothing OrElse TypeOf Value Is String Then Return Len(CStr(Value))
            Return Marshal.SizeOf(Value)
        End Function

        ''' <summary>VB's Format. FirstDayOfWeek and FirstWeekOfYear are taken, as VB6 takes them,
        ''' but not used: Microsoft.VisualBasic's Format has no such arguments.</summary>
        Public Function Format6(ByVal Expression As Object, ByVal Style As String,
                                ByVal FirstDayOfWeek As Integer, ByVal FirstWeekOfYear As Integer) As String
            Return Strings.Format(Expression, Style)
        End Function

        Public Function IsNumeric6(ByVal Expression As Object) As Boolean
            Return IsNumeric(Expression)
        End Function

        ''' <summary>The clipboard, for text (the format argument is VB6's and only text is used).</summary>
        Public NotInheritable Class Clipboard6
            Public Shared Function GetText(ByVal Format As Integer) As String
                Return Clipboard.GetText()
            End Function

            Public Shared Sub SetText(ByVal Text As String, ByVal Format As Integer)
                Clipboard.SetText(Text)
            End Sub
        End Class

    End Module

    ''' <summary>VB6 sequential files (Open, Line Input, Print, EOF, Close).</summary>
    Public Module VB6FileMethods

        ''' <summary>The next free file number (1 to 255).</summary>
        Public Function FreeFile6(ByVal RangeNumber As Integer) As Integer
            Return FileSystem.FreeFile()
        End Function

        Public Sub FileOpen6(ByVal FileNumber As Integer, ByVal FileName As String, ByVal Mode As OpenMode,
                             ByVal Access As OpenAccess, ByVal Share As OpenShare, ByVal RecordLength As Integer)
            FileSystem.FileOpen(FileNumber, FileName, Mode, Access, Share, RecordLength)
        End Sub

        Public Function EOF6(ByVal FileNumber As Integer) As Boolean
            Return FileSystem.EOF(FileNumber)
        End Function

        Public Function FileLineInput6(ByVal FileNumber As Integer) As String
            Return FileSystem.LineInput(FileNumber)
        End Function

        Public Sub FilePrintLine6(ByVal FileNumber As Integer, ByVal ParamArray Output() As Object)
            FileSystem.PrintLine(FileNumber, Output)
        End Sub

        Public Sub FileClose6(ByVal ParamArray FileNumbers() As Integer)
            FileSystem.FileClose(FileNumbers)
        End Sub

    End Module

    Public Module VB6ArrayMethods

        Public Function UBound6(ByVal Array As Array, ByVal Rank As Integer) As Integer
            Return UBound(Array, Rank)
        End Function

    End Module

    Public Module VB6Support

        ''' <summary>The color of an OLE color value (&amp;HBBGGRR, or a system color).</summary>
        Public Function FromOleColor6(ByVal OleColor As Integer) As Color
            Return ColorTranslator.FromOle(OleColor)
        End Function

    End Module

End Namespace
