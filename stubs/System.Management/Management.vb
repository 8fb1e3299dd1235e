' Stands in for Windows Management Instrumentation (System.Management), which Mono does not
' implement. It answers the one query it can read, Select * from Win32_Battery in the root\cimv2
' namespace, with one instance per battery in /sys/class/power_supply; like WMI, it throws on a
' query, namespace, object path or property it cannot read.
Namespace System.Management

    Public Class ManagementException
        Inherits SystemException

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub

    End Class

    Public Class ManagementObjectSearcher
        Inherits ComponentModel.Component

        Private ReadOnly scope As String
        Private ReadOnly query As String

        Public Sub New(ByVal queryString As String)
            Me.New("root\cimv2", queryString)
        End Sub

        Public Sub New(ByVal scope As String, ByVal queryString As String)
            Me.scope = scope
            query = queryString
        End Sub

        ''' <summary>Runs the query.</summary>
        Public Function [Get]() As ManagementObjectCollection
            If Not Regex.IsMatch(scope, "^(\\\\[^\\]+\\)?root\\cimv2$", RegexOptions.IgnoreCase) Then Throw New ManagementException("Invalid namespace")
            If Not Regex.IsMatch(query, "^\s*select\s+\*\s+from\s+win32_battery\s*$", RegexOptions.IgnoreCase) Then Throw New ManagementException("Invalid query")
            Dim supplies As String() = If(Directory.Exists("/sys/class/power_supply"), Directory.GetDirectories("/sys/class/power_supply"), New String() {})
            Return New ManagementObjectCollection(supplies.Where(Function(supply) ReadValue(supply, "type") = "Battery").Select(Function(supply) New ManagementObject(New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase) From {
                {"DeviceID", Path.GetFileName(supply)},
                {"Name", ReadValue(supply, "model_name")},
                {"EstimatedChargeRemaining", ReadValue(supply, "capacity")}})).ToList())
        End Function

        Private Shared Function ReadValue(ByVal supply As String, ByVal name As String) As String
            Dim file As String = Path.Combine(supply, name)
            Return If(IO.File.Exists(file), IO.File.ReadAllText(file).Trim(), Nothing)
        End Function

    End Class

    Public Class ManagementObjectCollection
        Inherits ObjectModel.ReadOnlyCollection(Of ManagementObject)
        Implements IDisposable

        Friend Sub New(ByVal items As IList(Of ManagementObject))
            MyBase.New(items)
        End Sub

        ''' <summary>The results hold no native handles here, so there is nothing to release.</summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

    End Class

    Public Class ManagementObject

        Private ReadOnly properties As IDictionary(Of String, Object)

        ''' <summary>
        ''' An object by path: WMI binds it when a property is read; no path binds here, so that read
        ''' throws.
        ''' </summary>
        Public Sub New(ByVal path As String)
        End Sub

        Friend Sub New(ByVal properties As IDictionary(Of String, Object))
            Me.properties = properties
        End Sub

        Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
            Get
                If properties Is Nothing Then Throw New ManagementException("Invalid object path")
                If Not properties.ContainsKey(propertyName) Then Throw New ManagementException("Not found")
                Return properties(propertyName)
            End Get
        End Property

    End Class

    Public NotInheritable Class ManagementDateTimeConverter

        ''' <summary>
        ''' Reads a DMTF date and time (yyyyMMddHHmmss.ffffff followed by the UTC offset in minutes,
        ''' such as 20240102030405.000000+060) as local time.
        ''' </summary>
        Public Shared Function ToDateTime(ByVal dmtfDate As String) As DateTime
            Dim match As Match = Regex.Match(dmtfDate, "^(\d{14}\.\d{6})([+-]\d{3})$")
            If Not match.Success Then Throw New ArgumentOutOfRangeException(NameOf(dmtfDate))
            Dim universal As DateTime = DateTime.ParseExact(match.Groups(1).Value, "yyyyMMddHHmmss.ffffff", Globalization.CultureInfo.InvariantCulture).AddMinutes(-CInt(match.Groups(2).Value))
            Return DateTime.SpecifyKind(universal, DateTimeKind.Utc).ToLocalTime()
        End Function

    End Class

End Namespace
