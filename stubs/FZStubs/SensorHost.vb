' Stand-in for the sensor's host software and device: the scene (units and their data, read from and
' written to a plain text scene file), the processing unit's filter-list commands and a blank
' placeholder image. Nothing here processes images or measures.
Imports System.Globalization
Imports System.IO

Namespace SensorHost

    ''' <summary>
    ''' The scene the host has loaded. A scene file holds "key=value" lines: imageFormat and
    ''' imageSize first, then one block a unit, each begun by "[unit]" and numbered by its place;
    ''' ".title", ".ident", ".mode" and ".enabled" describe the unit, every other key is its data.
    ''' </summary>
    Public Class Scene
        Public Shared Current As Scene

        Public ReadOnly Units As New List(Of Unit)
        ''' <summary>1 = monochrome.</summary>
        Public ImageFormat As Integer = 1
        Public ImageSize As New Size(640, 480)
        ''' <summary>Figures handed over by SetUnitFigure, by figure number.</summary>
        Public ReadOnly Figures As New Dictionary(Of Integer, Integer())
        Private placeholder As Bitmap

        ''' <summary>Unit unitNo of the current scene, or Nothing.</summary>
        Public Shared Function UnitOf(ByVal unitNo As Integer) As Unit
            If Current Is Nothing OrElse unitNo < 0 OrElse unitNo >= Current.Units.Count Then Return Nothing
            Return Current.Units(unitNo)
        End Function

        Public Shared Function Load(ByVal path As String) As Scene
            Dim scene As New Scene
            Dim unit As Unit = Nothing
            For Each rawLine As String In File.ReadAllLines(path)
                Dim line As String = rawLine.Trim()
                If line = "" OrElse line.StartsWith("#") Then Continue For
                If line = "[unit]" Then
                    unit = New Unit(scene)
                    scene.Units.Add(unit)
                    Continue For
                End If
                Dim sep As Integer = line.IndexOf("="c)
                If sep < 0 Then Throw New InvalidDataException("not a key=value line: " & line)
                Dim key As String = line.Substring(0, sep).Trim()
                Dim value As String = line.Substring(sep + 1).Trim()
                If unit Is Nothing Then
                    Select Case key
                        Case "imageFormat" : scene.ImageFormat = Integer.Parse(value, CultureInfo.InvariantCulture)
                        Case "imageSize"
                            Dim wh As String() = value.Split("x"c)
                            scene.ImageSize = New Size(Integer.Parse(wh(0)), Integer.Parse(wh(1)))
                    End Select
                Else
                    Select Case key
                        Case ".title" : unit.Title = value
                        Case ".ident" : unit.Ident = value
                        Case ".mode" : unit.ProcMode = CInt([Enum].Parse(GetType(FZ_FormBase.FZ_FormBase.UnitProcMode), value))
                        Case ".enabled" : unit.Enabled = (value <> "0")
                        Case Else : unit.Data(key) = value
                    End Select
                End If
            Next
            Return scene
        End Function

        Public Sub Save(ByVal path As String)
            Dim lines As New List(Of String)
            lines.Add("imageFormat=" & ImageFormat.ToString(CultureInfo.InvariantCulture))
            lines.Add("imageSize=" & ImageSize.Width & "x" & ImageSize.Height)
            For Each unit As Unit In Units
                lines.Add("[unit]")
                lines.Add(".title=" & unit.Title)
                lines.Add(".ident=" & unit.Ident)
                lines.Add(".mode=" & [Enum].GetName(GetType(FZ_FormBase.FZ_FormBase.UnitProcMode), unit.ProcMode))
                lines.Add(".enabled=" & If(unit.Enabled, "1", "0"))
                For Each key As String In unit.Data.Keys.OrderBy(Function(k) k, StringComparer.Ordinal)
                    lines.Add(key & "=" & unit.Data(key))
                Next
            Next
            File.WriteAllLines(path, lines)
        End Sub

        ''' <summary>The image of a unit: there is no camera, so a blank of the scene's image size.</summary>
        Public Function GetImage(ByVal unitNo As Integer, ByVal subNo As Integer) As Image
            If placeholder Is Nothing Then
                placeholder = New Bitmap(ImageSize.Width, ImageSize.Height)
                Using g As Graphics = Graphics.FromImage(placeholder)
                    g.Clear(Color.DimGray)
                End Using
            End If
            Return placeholder
        End Function
    End Class

    ''' <summary>One processing unit of the scene and its data, kept as text by ident.</summary>
    Public Class Unit
        Public Title As String = ""
        Public Ident As String = ""
        Public ProcMode As Integer
        Public Enabled As Boolean = True
        Public ReadOnly Data As New Dictionary(Of String, String)(StringComparer.Ordinal)
        Friend ReadOnly Scene As Scene

        Public Sub New(ByVal scene As Scene)
            Me.Scene = scene
        End Sub

        ''' <summary>The value as a number; 0 where the unit has none.</summary>
        Public Function GetNumber(ByVal ident As String) As Double
            Dim text As String = Nothing
            Dim value As Double
            If Data.TryGetValue(ident, text) AndAlso Double.TryParse(text, NumberStyles.Float, CultureInfo.InvariantCulture, value) Then
                Return value
            End If
            Return 0
        End Function

        Public Sub SetNumber(ByVal ident As String, ByVal value As Double)
            SetData(ident, value.ToString("R", CultureInfo.InvariantCulture))
        End Sub

        ''' <summary>Stores the value, or carries out the command the ident names; 0 = done.</summary>
        Public Function SetData(ByVal ident As String, ByVal value As String) As Integer
            Select Case ident
                Case "exeInsertFilter", "exeRemoveFilter", "exeCopyFilter", "exeMoveFilter"
                    Dim result As Integer = New FilterList(Me).Execute(ident, value)
                    Data("filterResult") = result.ToString(CultureInfo.InvariantCulture)
                    Return result
                Case "Measure", "measure"
                    ' The device computes nothing: the results stay as the scene gives them.
                    Return 0
            End Select
            Data(ident) = value
            Return 0
        End Function
    End Class

    ''' <summary>
    ''' The processing unit's filter list: filters 0 to filterNum - 1, each owning the keys that
    ''' carry its number ("NN_..." and the numbered keys below), which move with it.
    ''' </summary>
    Friend Class FilterList
        Private Const MaxFilterNum As Integer = 16
        Private Shared ReadOnly NumberedKeys As String() = _
            {"filterKind", "filterEnable", "targetKind", "targetUnit", "unitImage", "targetNo", "imageFormat", "filterSetting"}
        Private ReadOnly unit As Unit

        Public Sub New(ByVal unit As Unit)
            Me.unit = unit
        End Sub

        ''' <summary>0 when done; 1, with the list unchanged, when a number is out of range.</summary>
        Public Function Execute(ByVal command As String, ByVal argument As String) As Integer
            Dim count As Integer = CInt(unit.GetNumber("filterNum"))
            Dim args As New List(Of Integer)
            For Each part As String In argument.Split(":"c)
                Dim n As Integer
                If Not Integer.TryParse(part, n) Then Return 1
                args.Add(n)
            Next
            Dim valid As Boolean
            Select Case command
                Case "exeInsertFilter"
                    valid = args.Count = 2 AndAlso InRange(args(1), count) AndAlso count < MaxFilterNum
                Case "exeRemoveFilter"
                    valid = args.Count = 1 AndAlso InRange(args(0), count - 1)
                Case "exeCopyFilter"
                    valid = args.Count = 2 AndAlso InRange(args(0), count - 1) AndAlso InRange(args(1), count) AndAlso count < MaxFilterNum
                Case "exeMoveFilter"
                    valid = args.Count = 2 AndAlso InRange(args(0), count - 1) AndAlso InRange(args(1), count)
            End Select
            If Not valid Then Return 1

            Dim filters As List(Of Dictionary(Of String, String)) = TakeAll(count)
            Select Case command
                Case "exeInsertFilter"
                    filters.Insert(args(1), NewFilter(args(0)))
                Case "exeRemoveFilter"
                    filters.RemoveAt(args(0))
                    unit.Data("flagSettingDisp") = "0"
                Case "exeCopyFilter"
                    filters.Insert(args(1), New Dictionary(Of String, String)(filters(args(0))))
                Case "exeMoveFilter"
                    Dim moved As Dictionary(Of String, String) = filters(args(0))
                    filters.RemoveAt(args(0))
                    ' The end of the list is filterNum before the move, one past the last place now.
                    filters.Insert(Math.Min(args(1), filters.Count), moved)
            End Select
            PutAll(filters)
            Return 0
        End Function

        Private Shared Function InRange(ByVal value As Integer, ByVal max As Integer) As Boolean
            Return value >= 0 AndAlso value <= max
        End Function

        Private Function NewFilter(ByVal kind As Integer) As Dictionary(Of String, String)
            Dim filter As New Dictionary(Of String, String)
            For Each name As String In NumberedKeys
                filter(name & "#") = "0"
            Next
            filter("filterKind#") = kind.ToString(CultureInfo.InvariantCulture)
            filter("filterEnable#") = "1"
            filter("imageFormat#") = unit.Scene.ImageFormat.ToString(CultureInfo.InvariantCulture)
            Return filter
        End Function

        ''' <summary>
        ''' Takes the data of every filter number out of the unit, each keyed with "#" where its
        ''' number stood, and returns the first count of them.
        ''' </summary>
        Private Function TakeAll(ByVal count As Integer) As List(Of Dictionary(Of String, String))
            Dim filters As New List(Of Dictionary(Of String, String))
            For no As Integer = 0 To MaxFilterNum - 1
                Dim number As String = no.ToString("00")
                Dim filter As New Dictionary(Of String, String)
                For Each key As String In unit.Data.Keys.ToList()
                    Dim general As String = Nothing
                    If key.StartsWith(number & "_", StringComparison.Ordinal) Then
                        general = "#" & key.Substring(number.Length)
                    ElseIf key.EndsWith(number, StringComparison.Ordinal) AndAlso _
                           NumberedKeys.Contains(key.Substring(0, key.Length - number.Length)) Then
                        general = key.Substring(0, key.Length - number.Length) & "#"
                    End If
                    If general IsNot Nothing Then
                        filter(general) = unit.Data(key)
                        unit.Data.Remove(key)
                    End If
                Next
                If no < count Then filters.Add(filter)
            Next
            Return filters
        End Function

        Private Sub PutAll(ByVal filters As List(Of Dictionary(Of String, String)))
            For no As Integer = 0 To filters.Count - 1
                For Each entry As KeyValuePair(Of String, String) In filters(no)
                    unit.Data(entry.Key.Replace("#", no.ToString("00"))) = entry.Value
                Next
            Next
            unit.Data("filterNum") = filters.Count.ToString(CultureInfo.InvariantCulture)
        End Sub
    End Class

End Namespace
