' Stand-in for WMI (System.Management and GetObject("winmgmts:...")), which Mono does not implement.
' Compiled into FenraTia off Windows only. The instances come from the file that the environment
' variable WMI_INI names, read afresh at each call: one [ClassName] section per instance with
' Key=Value lines for its properties.
Imports System.Dynamic
Imports System.Globalization
Imports System.IO
Imports System.Text.RegularExpressions

Namespace Global.System.Management

    Public Class ManagementClass
        Implements IDisposable
        Private ReadOnly className As String

        Public Sub New(ByVal path As String)
            className = path
        End Sub

        Public Function GetInstances() As ManagementObjectCollection
            Return New ManagementObjectCollection(From p In WmiIni.Instances(className) Select New ManagementObject(p))
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class ManagementObjectCollection
        Inherits List(Of ManagementObject)

        Friend Sub New(ByVal items As IEnumerable(Of ManagementObject))
            MyBase.New(items)
        End Sub
    End Class

    Public Class ManagementObject
        Private ReadOnly properties As Dictionary(Of String, Object)

        Friend Sub New(ByVal properties As Dictionary(Of String, Object))
            Me.properties = properties
        End Sub

        ''' <summary>
        ''' An unknown property name gives Nothing in this stub, unlike System.Management, whose
        ''' indexer throws a ManagementException for a property the class does not have.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
            Get
                Dim value As Object = Nothing
                properties.TryGetValue(propertyName, value)
                Return value
            End Get
        End Property
    End Class

    ''' <summary>Reads the instances of one WMI class from the WMI_INI file.</summary>
    Friend Module WmiIni
        Public Function Instances(ByVal className As String) As List(Of Dictionary(Of String, Object))
            Dim result As New List(Of Dictionary(Of String, Object))
            Dim path As String = Environment.GetEnvironmentVariable("WMI_INI")
            If String.IsNullOrEmpty(path) OrElse Not File.Exists(path) Then Return result
            Dim current As Dictionary(Of String, Object) = Nothing
            For Each raw As String In File.ReadAllLines(path)
                Dim line As String = raw.Trim()
                If line.StartsWith("[") AndAlso line.EndsWith("]") Then
                    current = Nothing
                    If String.Equals(line.Substring(1, line.Length - 2).Trim(), className, StringComparison.OrdinalIgnoreCase) Then
                        current = New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
                        result.Add(current)
                    End If
                ElseIf current IsNot Nothing AndAlso line.Contains("=") AndAlso Not line.StartsWith(";") Then
                    Dim i As Integer = line.IndexOf("="c)
                    current(line.Substring(0, i).Trim()) = ToValue(line.Substring(i + 1).Trim())
                End If
            Next
            Return result
        End Function

        ''' <summary>WMI hands out typed values: Boolean, whole numbers, numbers, else text.</summary>
        Public Function ToValue(ByVal text As String) As Object
            ' Types are guessed from the text of each value here, not taken from the class schema
            ' as WMI does, so a text property that holds only digits comes back as a Long.
            Dim b As Boolean, l As Long, d As Double
            If Boolean.TryParse(text, b) Then Return b
            If Long.TryParse(text, NumberStyles.Integer, CultureInfo.InvariantCulture, l) Then Return l
            If Double.TryParse(text, NumberStyles.Float, CultureInfo.InvariantCulture, d) Then Return d
            Return text
        End Function
    End Module

End Namespace

''' <summary>
''' VB's GetObject reaches this before Microsoft.VisualBasic's: "winmgmts:" monikers get the WMI
''' stand-in, everything else goes on to VB's own GetObject.
''' </summary>
Friend Module WmiGetObject
    Public Function GetObject(Optional ByVal PathName As String = Nothing, Optional ByVal [Class] As String = Nothing) As Object
        If PathName IsNot Nothing AndAlso PathName.StartsWith("winmgmts:", StringComparison.OrdinalIgnoreCase) Then Return New SWbemServices()
        Return Interaction.GetObject(PathName, [Class])
    End Function
End Module

''' <summary>The WMI service object: ExecQuery for WQL, InstancesOf for a whole class.</summary>
Public Class SWbemServices
    ''' <summary>
    ''' Only a single comparison after WHERE is understood here, with no AND, OR or LIKE as WMI's
    ''' WQL allows, and a query this pattern does not match throws ArgumentException rather than
    ''' WMI's invalid-query error.
    ''' </summary>
    Private Shared ReadOnly Wql As New Regex("^\s*select\s+.+?\s+from\s+(\w+)(?:\s+where\s+(\w+)\s*(<>|!=|>=|<=|=|>|<)\s*'?([^']*?)'?)?\s*$", RegexOptions.IgnoreCase)

    Public Function InstancesOf(ByVal className As String) As List(Of Object)
        Return ExecQuery("Select * From " & className)
    End Function

    Public Function ExecQuery(ByVal query As String) As List(Of Object)
        Dim m As Match = Wql.Match(query)
        If Not m.Success Then Throw New ArgumentException("Ungültige Abfrage: " & query)
        Dim result As New List(Of Object)
        For Each p As Dictionary(Of String, Object) In Management.WmiIni.Instances(m.Groups(1).Value)
            If Not m.Groups(2).Success OrElse Matches(p, m.Groups(2).Value, m.Groups(3).Value, Management.WmiIni.ToValue(m.Groups(4).Value)) Then result.Add(New WmiInstance(p))
        Next
        Return result
    End Function

    Private Shared Function Matches(ByVal p As Dictionary(Of String, Object), ByVal name As String, ByVal op As String, ByVal wanted As Object) As Boolean
        Dim value As Object = Nothing
        If Not p.TryGetValue(name, value) Then Return False
        Dim c As Integer
        If IsNumeric(value) AndAlso IsNumeric(wanted) Then
            c = CDbl(value).CompareTo(CDbl(wanted))
        Else
            c = String.Compare(CStr(value), CStr(wanted), StringComparison.OrdinalIgnoreCase)
        End If
        Select Case op
            Case "=" : Return c = 0
            Case "<>", "!=" : Return c <> 0
            Case ">" : Return c > 0
            Case "<" : Return c < 0
            Case ">=" : Return c >= 0
            Case Else : Return c <= 0
        End Select
    End Function
End Class

''' <summary>One WMI instance whose properties are read late-bound (oItem.Voltage).</summary>
Public Class WmiInstance
    Inherits DynamicObject
    Private ReadOnly properties As Dictionary(Of String, Object)

    Friend Sub New(ByVal properties As Dictionary(Of String, Object))
        Me.properties = properties
    End Sub

    Public Overrides Function TryGetMember(ByVal binder As GetMemberBinder, ByRef result As Object) As Boolean
        Return properties.TryGetValue(binder.Name, result)
    End Function
End Class
