' Stand-in for the CAD host's API, not the host itself: only the members the add-in and the host
' example call. The editor's prompts print their message and read one line of standard input (an
' empty line is Enter, the end of input cancels); the drawing database keeps what is appended to
' model space. Transactions neither lock nor roll back.
Imports System.Windows.Forms

Namespace Autodesk.AutoCAD.Runtime
    <AttributeUsage(AttributeTargets.Method)>
    Public Class CommandMethodAttribute
        Inherits Attribute
        Public ReadOnly Property GlobalName As String
        Public Sub New(ByVal globalName As String)
            Me.GlobalName = globalName
        End Sub
    End Class
End Namespace

Namespace Autodesk.AutoCAD.ApplicationServices
    Public NotInheritable Class Application
        Public Shared ReadOnly Property DocumentManager As New DocumentCollection()

        Public Shared Function ShowModalDialog(ByVal formToShow As Form) As DialogResult
            Return formToShow.ShowDialog()
        End Function
    End Class

    Public Class DocumentCollection
        Public ReadOnly Property MdiActiveDocument As New Document()
    End Class

    Public Class Document
        Public ReadOnly Property Editor As New EditorInput.Editor()
    End Class
End Namespace

Namespace Autodesk.AutoCAD.EditorInput
    Public Enum PromptStatus
        OK
        None
        Cancel
    End Enum

    Public Class PromptPointOptions
        Public ReadOnly Property Message As String
        ''' <summary>
        ''' Ask never reads AllowNone, so Enter gives None even when it is False; AutoCAD returns
        ''' None only when AllowNone is True.
        ''' </summary>
        Public Property AllowNone As Boolean
        Public Sub New(ByVal message As String)
            Me.Message = message
        End Sub
    End Class

    Public Class PromptResult(Of T)
        Public Property Status As PromptStatus
        Public Property Value As T
    End Class

    Public Class PromptPointResult
        Inherits PromptResult(Of Geometry.Point3d)
    End Class

    Public Class PromptDoubleResult
        Inherits PromptResult(Of Double)
    End Class

    Public Class PromptIntegerResult
        Inherits PromptResult(Of Integer)
    End Class

    Public Class Editor
        ' Prints the message, reads one line and fills the result from it; a line that does not
        ' parse throws, as a failed command does.
        Private Function Ask(Of TResult As {PromptResult(Of T), New}, T)(ByVal message As String, ByVal parse As Func(Of String, T)) As TResult
            Console.Write(message)
            Dim line As String = Console.ReadLine()
            Dim result As New TResult()
            If line Is Nothing Then
                result.Status = PromptStatus.Cancel
            ElseIf line.Trim() = "" Then
                result.Status = PromptStatus.None
            Else
                ' A line that fails to parse throws here, whereas AutoCAD rejects the input and
                ' prompts again.
                result.Value = parse(line.Trim())
            End If
            Return result
        End Function

        Public Function GetPoint(ByVal options As PromptPointOptions) As PromptPointResult
            Return Ask(Of PromptPointResult, Geometry.Point3d)(options.Message,
                Function(s) New Geometry.Point3d(Double.Parse(s.Split(","c)(0)), Double.Parse(s.Split(","c)(1)), 0))
        End Function

        Public Function GetDouble(ByVal message As String) As PromptDoubleResult
            Return Ask(Of PromptDoubleResult, Double)(message, AddressOf Double.Parse)
        End Function

        Public Function GetInteger(ByVal message As String) As PromptIntegerResult
            Return Ask(Of PromptIntegerResult, Integer)(message, AddressOf Integer.Parse)
        End Function
    End Class
End Namespace

Namespace Autodesk.AutoCAD.Geometry
    Public Structure Point3d
        Public ReadOnly X, Y, Z As Double
        Public Sub New(ByVal x As Double, ByVal y As Double, ByVal z As Double)
            Me.X = x
            Me.Y = y
            Me.Z = z
        End Sub
    End Structure

    Public Structure Point2d
        Public ReadOnly X, Y As Double
        Public Sub New(ByVal x As Double, ByVal y As Double)
            Me.X = x
            Me.Y = y
        End Sub
    End Structure
End Namespace

Namespace Autodesk.AutoCAD.DatabaseServices
    Public Enum OpenMode
        ForRead
        ForWrite
    End Enum

    Public Structure ObjectId
        Friend ReadOnly Target As Object
        Friend Sub New(ByVal target As Object)
            Me.Target = target
        End Sub
    End Structure

    Public Class HostApplicationServices
        Public Shared Property WorkingDatabase As New Database()
    End Class

    Public Class Database
        Public ReadOnly Property BlockTableId As New ObjectId(New BlockTable())
        Public ReadOnly Property TransactionManager As New TransactionManager()
    End Class

    Public Class TransactionManager
        Public Function StartTransaction() As Transaction
            Return New Transaction()
        End Function
    End Class

    Public Class Transaction
        Implements IDisposable
        ''' <summary>
        ''' The mode is ignored and the same object is returned, so an object opened ForRead can be
        ''' changed; AutoCAD throws when an object opened for read is modified.
        ''' </summary>
        Public Function GetObject(ByVal id As ObjectId, ByVal mode As OpenMode) As Object
            Return id.Target
        End Function
        Public Sub AddNewlyCreatedDBObject(ByVal obj As Object, ByVal add As Boolean)
        End Sub
        Public Sub Commit()
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class BlockTable
        Private ReadOnly records As New Dictionary(Of String, ObjectId) From {{BlockTableRecord.ModelSpace, New ObjectId(New BlockTableRecord())}}
        Default Public ReadOnly Property Item(ByVal name As String) As ObjectId
            Get
                Return records(name)
            End Get
        End Property
    End Class

    Public Class BlockTableRecord
        Implements IEnumerable(Of ObjectId)
        Public Const ModelSpace As String = "*Model_Space"
        Private ReadOnly entities As New List(Of ObjectId)

        Public Function AppendEntity(ByVal entity As Entity) As ObjectId
            entities.Add(New ObjectId(entity))
            Return entities(entities.Count - 1)
        End Function

        Public Function GetEnumerator() As IEnumerator(Of ObjectId) Implements IEnumerable(Of ObjectId).GetEnumerator
            Return entities.GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return entities.GetEnumerator()
        End Function
    End Class

    Public Class Entity
        Public Property ColorIndex As Integer
    End Class

    Public Class Polyline
        Inherits Entity
        Private ReadOnly vertices As New List(Of Geometry.Point2d)
        Public Property ConstantWidth As Double

        Public ReadOnly Property NumberOfVertices As Integer
            Get
                Return vertices.Count
            End Get
        End Property

        ''' <summary>
        ''' Bulge and both widths are dropped; AutoCAD stores them for each vertex.
        ''' </summary>
        Public Sub AddVertexAt(ByVal index As Integer, ByVal pt As Geometry.Point2d, ByVal bulge As Double, ByVal startWidth As Double, ByVal endWidth As Double)
            vertices.Insert(index, pt)
        End Sub

        Public Function GetPoint2dAt(ByVal index As Integer) As Geometry.Point2d
            Return vertices(index)
        End Function
    End Class
End Namespace
