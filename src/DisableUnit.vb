' Reports whether a unit can be accessed: it returns 0 only when its canAccess info is 0, and 1
' otherwise.
Imports Microsoft.VisualBasic
Imports FZ_CustomControl
Imports FZ_FormBase.FZ_FormBase

Public Module DisableUnit
    Public Function GetDisableUnit(ByVal unitNo As Integer) As Integer
        ' When no scene number is given, -1 is passed.
        Return GetDisableUnit(-1, unitNo)
    End Function
    Public Function GetDisableUnit(ByVal sceneNo As Integer, ByVal unitNo As Integer) As Integer
        Dim canAccess As Integer = 1
        If GetUnitInfo(sceneNo, unitNo, UnitInfoKind.canAccess) = 0 Then
            canAccess = 0
        End If
        Return canAccess
    End Function
End Module
