' Stand-in for the VB6 migration runtime (VBLibrary) that LDRMgr's forms are built on:
' VB6's global objects App, Screen, Forms and Printer. There is no printer here: Printer6 is a
' device stand-in that writes each document to a text file in the temp folder.

Imports System.IO
Imports System.Text
Imports VBLibrary
Imports VBLibrary.Support

Public Module VisualBasic6_Support

    Public NotInheritable Class App6
        Public Shared Property HelpFile As String = ""

        ''' <summary>True when another process of this same program (same executable name) runs.</summary>
        Public Shared ReadOnly Property PrevInstance As Boolean
            Get
                Dim current As Process = Process.GetCurrentProcess()
                Dim program As String = Path.GetFileName(Reflection.Assembly.GetEntryAssembly().Location)
                For Each other As Process In Process.GetProcesses()
                    If other.Id <> current.Id AndAlso RunsProgram(other, current.ProcessName, program) Then Return True
                Next
                Return False
            End Get
        End Property

        ''' <summary>Whether a process runs the program: by its name, or, under Mono (where every
        ''' program's process is called "mono"), by its command line, /proc/&lt;id&gt;/cmdline on Linux.</summary>
        Private Shared Function RunsProgram(ByVal other As Process, ByVal name As String, ByVal program As String) As Boolean
            Try
                If other.ProcessName = name Then Return True
                Dim arguments() As String = File.ReadAllText("/proc/" & other.Id & "/cmdline").Split(ChrW(0))
                If Not Path.GetFileName(arguments(0)).StartsWith("mono") Then Return False
                For Each argument As String In arguments
                    If String.Equals(Path.GetFileName(argument), program, StringComparison.OrdinalIgnoreCase) Then Return True
                Next
            Catch ex As Exception
                ' The process has ended, or there is no /proc (not Linux).
            End Try
            Return False
        End Function
    End Class

    ''' <summary>The screen's size in twips.</summary>
    Public NotInheritable Class Screen6
        Public Shared ReadOnly Property Width As Single
            Get
                Return Twips.FromPixels(Screen.PrimaryScreen.Bounds.Width)
            End Get
        End Property

        Public Shared ReadOnly Property Height As Single
            Get
                Return Twips.FromPixels(Screen.PrimaryScreen.Bounds.Height)
            End Get
        End Property
    End Class

    ''' <summary>The VB6 forms open (loaded, shown or hidden), in the order they were opened.</summary>
    Public ReadOnly Property Forms6 As List(Of VB6Form)
        Get
            Dim open As New List(Of VB6Form)
            For Each f As Form In Application.OpenForms
                If TypeOf f Is VB6Form Then open.Add(DirectCast(f, VB6Form))
            Next
            Return open
        End Get
    End Property

    ''' <summary>There is no printer here: Printer6 is a device stand-in that collects the lines
    ''' printed and, on EndDoc, writes the document to a new text file in the temp folder
    ''' (Printer6_&lt;timestamp&gt;_&lt;n&gt;.txt), whose path LastDocument then gives.</summary>
    Public NotInheritable Class Printer6
        Private Shared ReadOnly _document As New StringBuilder()
        Private Shared _count As Integer
        Private Shared _lastDocument As String = ""

        Public Shared ReadOnly Property LastDocument As String
            Get
                Return _lastDocument
            End Get
        End Property

        Public Shared Sub PrintLine(ByVal Text As String)
            _document.AppendLine(Text)
        End Sub

        ''' <summary>Ends the document: writes what was printed since the last EndDoc, if anything.</summary>
        Public Shared Sub EndDoc()
            If _document.Length = 0 Then Return
            _count += 1
            _lastDocument = Path.Combine(Path.GetTempPath(),
                String.Format("Printer6_{0:yyyyMMdd_HHmmss_fff}_{1}.txt", DateTime.Now, _count))
            File.WriteAllText(_lastDocument, _document.ToString())
            _document.Clear()
        End Sub
    End Class

End Module
