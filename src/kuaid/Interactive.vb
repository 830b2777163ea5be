' Registers AddPoly as a drafting-program command through the CommandMethod attribute on
' CreatePoly, alongside width and colour-index functions and a shared AppendEntity function that
' maps an Entity to an ObjectId. KdSettings opens the settings dialog Form12.
Imports System
Imports Autodesk.AutoCAD.Runtime
Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.Geometry
Imports Autodesk.AutoCAD.EditorInput

Namespace kuaid

''' <summary>
''' CreatePoly collects picked points until the user presses Enter, then asks for a width and a
''' colour index and adds the finished polyline to model space through AppendEntity. getWidth and
''' getcolorindex return -1 when their prompt is not answered with a value, and CreatePoly treats
''' any negative result as an abort. AppendEntity does its work in its own transaction and returns
''' the new object's id. ShowSettings shows a modal dialog.
''' </summary>
Public Class Interactive
    <CommandMethod("AddPoly")>
    Public Sub CreatePoly()
        Dim ed As Editor = Application.DocumentManager.MdiActiveDocument.Editor
        Dim poly As New Polyline()
        Dim opts As New PromptPointOptions(vbLf & "指定点 <回车结束>: ")
        opts.AllowNone = True
        Dim res As PromptPointResult = ed.GetPoint(opts)
        ' Each accepted point becomes a new last vertex with zero bulge and widths; Enter gives
        ' status None and ends the loop.
        While res.Status = PromptStatus.OK
            poly.AddVertexAt(poly.NumberOfVertices, New Point2d(res.Value.X, res.Value.Y), 0, 0, 0)
            res = ed.GetPoint(opts)
        End While
        ' Only an Enter finish with at least two vertices continues; Escape or a single point
        ' discards the polyline.
        If res.Status <> PromptStatus.None Or poly.NumberOfVertices < 2 Then Return
        Dim width As Double = getWidth()
        ' Because -1 marks a cancelled prompt, a typed negative width also aborts.
        If width < 0 Then Return
        Dim colorIndex As Integer = getcolorindex()
        If colorIndex < 0 Then Return
        poly.ConstantWidth = width
        poly.ColorIndex = colorIndex
        AppendEntity(poly)
    End Sub

    <CommandMethod("KdSettings")>
    Public Sub ShowSettings()
        Application.ShowModalDialog(WindowInterop.FormLauncher.Form12Instance)
    End Sub

    Public Function getWidth() As Double
        Dim res As PromptDoubleResult = Application.DocumentManager.MdiActiveDocument.Editor.GetDouble(vbLf & "输入线宽: ")
        If res.Status <> PromptStatus.OK Then Return -1
        Return res.Value
    End Function

    Public Function getcolorindex() As Integer
        Dim res As PromptIntegerResult = Application.DocumentManager.MdiActiveDocument.Editor.GetInteger(vbLf & "输入颜色号: ")
        If res.Status <> PromptStatus.OK Then Return -1
        Return res.Value
    End Function

    Public Shared Function AppendEntity(ByVal ent As Entity) As ObjectId
        Dim db As Database = HostApplicationServices.WorkingDatabase
        Using trans As Transaction = db.TransactionManager.StartTransaction()
            Dim bt As BlockTable = trans.GetObject(db.BlockTableId, OpenMode.ForRead)
            Dim btr As BlockTableRecord = trans.GetObject(bt(BlockTableRecord.ModelSpace), OpenMode.ForWrite)
            Dim id As ObjectId = btr.AppendEntity(ent)
            ' The new entity is registered with the transaction before Commit so that it is kept
            ' in the database.
            trans.AddNewlyCreatedDBObject(ent, True)
            trans.Commit()
            Return id
        End Using
    End Function


End Class

End Namespace
