' Registers AddPoly as a drafting-program command through the CommandMethod attribute on
' CreatePoly, alongside width and colour-index functions and a shared AppendEntity function that
' maps an Entity to an ObjectId.
Imports System
Imports Autodesk.AutoCAD.Runtime
Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.Geometry
Imports Autodesk.AutoCAD.EditorInput

Namespace kuaid

Public Class Interactive
    <CommandMethod("AddPoly")>
    Public Sub CreatePoly()
    End Sub

    Public Function getWidth() As Double
    End Function

    Public Function getcolorindex() As Integer

    End Function

    Public Shared Function AppendEntity(ByVal ent As Entity) As ObjectId
        Return Nothing
    End Function


End Class

End Namespace
