' Host example, a stand-in for the CAD program that loads the add-in: it loads the built add-in
' named on the command line, finds its CommandMethod commands, runs each command name typed on
' standard input and then prints what model space holds. The end of input ends it.
Imports System.Reflection
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.Runtime

Public Module Host
    Public Sub Main(ByVal args() As String)
        Dim commands As New Dictionary(Of String, MethodInfo)(StringComparer.OrdinalIgnoreCase)
        For Each type As Type In Assembly.LoadFrom(args(0)).GetTypes()
            For Each method As MethodInfo In type.GetMethods()
                Dim attr As CommandMethodAttribute = method.GetCustomAttribute(Of CommandMethodAttribute)()
                If attr IsNot Nothing Then commands(attr.GlobalName) = method
            Next
        Next
        Console.Write("命令: ")
        Dim line As String = Console.ReadLine()
        While line IsNot Nothing
            Dim method As MethodInfo = Nothing
            If commands.TryGetValue(line.Trim(), method) Then
                Try
                    ' A fresh instance is made for every call, whereas AutoCAD keeps one instance
                    ' of a command class per document.
                    method.Invoke(If(method.IsStatic, Nothing, Activator.CreateInstance(method.DeclaringType)), Nothing)
                Catch ex As TargetInvocationException
                    Console.WriteLine()
                    Console.WriteLine("命令失败: " & ex.InnerException.Message)
                End Try
                PrintModelSpace()
            ElseIf line.Trim() <> "" Then
                Console.WriteLine("未知命令: " & line.Trim())
            End If
            Console.Write("命令: ")
            line = Console.ReadLine()
        End While
        Console.WriteLine()
    End Sub

    Private Sub PrintModelSpace()
        Dim db As Database = HostApplicationServices.WorkingDatabase
        Using trans As Transaction = db.TransactionManager.StartTransaction()
            Dim bt As BlockTable = trans.GetObject(db.BlockTableId, OpenMode.ForRead)
            Dim btr As BlockTableRecord = trans.GetObject(bt(BlockTableRecord.ModelSpace), OpenMode.ForRead)
            Console.WriteLine()
            For Each id As ObjectId In btr
                Dim poly As Polyline = TryCast(trans.GetObject(id, OpenMode.ForRead), Polyline)
                If poly Is Nothing Then Continue For
                Dim vertices As New List(Of String)
                For i As Integer = 0 To poly.NumberOfVertices - 1
                    vertices.Add(poly.GetPoint2dAt(i).X & "," & poly.GetPoint2dAt(i).Y)
                Next
                Console.WriteLine("Polyline: " & String.Join(" / ", vertices) & "; width " & poly.ConstantWidth & "; colour " & poly.ColorIndex)
            Next
        End Using
    End Sub
End Module
