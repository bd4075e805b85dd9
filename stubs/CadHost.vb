' Stand-in for the CAD program that hosts XYZDifferences, not the program itself: the few members
' of its .NET API that the plug-in calls, under the same namespaces, and a host that loads the
' plug-in, runs its commands typed at a "Command: " prompt and prints every entity that a committed
' transaction adds. Points are typed as "x,y" or "x,y,z"; drawing units are metres.
Imports System.Collections.Generic
Imports System.Globalization
Imports System.Reflection
Imports System.Windows.Forms
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.EditorInput
Imports Autodesk.AutoCAD.Geometry
Imports Autodesk.AutoCAD.Runtime

''' <summary>
''' The host: loads the plug-in DLL named by the first argument, finds its command methods and runs
''' the ones typed at the prompt until the end of standard input.
''' </summary>
Public Module CadHost
    <STAThread>
    Public Sub Main(args As String())
        Dim commands As New Dictionary(Of String, MethodInfo)(StringComparer.OrdinalIgnoreCase)
        For Each type As Type In Assembly.LoadFrom(args(0)).GetExportedTypes()
            For Each method As MethodInfo In type.GetMethods()
                Dim command As CommandMethodAttribute = method.GetCustomAttribute(Of CommandMethodAttribute)()
                If command IsNot Nothing Then commands(command.GlobalName) = method
            Next
        Next
        'Как в программе САПР: один объект класса команд на документ
        Dim instances As New Dictionary(Of Type, Object)
        Do
            Console.Write("Command: ")
            Dim name As String = Console.ReadLine()
            If name Is Nothing Then Exit Do
            Dim method As MethodInfo = Nothing
            If commands.TryGetValue(name.Trim(), method) Then
                If Not instances.ContainsKey(method.DeclaringType) Then instances.Add(method.DeclaringType, Activator.CreateInstance(method.DeclaringType))
                method.Invoke(instances(method.DeclaringType), Nothing)
            ElseIf name.Trim() <> "" Then
                Console.WriteLine("Unknown command: " & name.Trim())
            End If
        Loop
    End Sub

    ''' <summary>
    ''' A number as the host prints it: invariant culture, at most six decimals.
    ''' </summary>
    Friend Function Number(value As Double) As String
        Return Math.Round(value, 6).ToString(CultureInfo.InvariantCulture)
    End Function
End Module

Namespace Autodesk.AutoCAD.Runtime
    ''' <summary>
    ''' Registers a method as the command typed under GlobalName.
    ''' </summary>
    <AttributeUsage(AttributeTargets.Method)>
    Public NotInheritable Class CommandMethodAttribute
        Inherits Attribute

        Public ReadOnly Property GlobalName As String

        Public Sub New(globalName As String)
            Me.GlobalName = globalName
        End Sub
    End Class
End Namespace

Namespace Autodesk.AutoCAD.Geometry
    Public Structure Point2d
        Public ReadOnly Property X As Double
        Public ReadOnly Property Y As Double

        Public Sub New(x As Double, y As Double)
            Me.X = x
            Me.Y = y
        End Sub
    End Structure

    Public Structure Point3d
        Public ReadOnly Property X As Double
        Public ReadOnly Property Y As Double
        Public ReadOnly Property Z As Double

        Public Sub New(x As Double, y As Double, z As Double)
            Me.X = x
            Me.Y = y
            Me.Z = z
        End Sub

        Public Overrides Function ToString() As String
            Return Number(X) & "," & Number(Y) & "," & Number(Z)
        End Function
    End Structure
End Namespace

Namespace Autodesk.AutoCAD.ApplicationServices
    Public NotInheritable Class Application
        Public Shared ReadOnly Property DocumentManager As New DocumentCollection

        ''' <summary>
        ''' Shows the window and runs its message loop until it closes.
        ''' </summary>
        Public Shared Sub ShowModelessDialog(form As Form)
            System.Windows.Forms.Application.Run(form)
        End Sub
    End Class

    Public Class DocumentCollection
        Public ReadOnly Property MdiActiveDocument As New Document
    End Class

    Public Class Document
        Public ReadOnly Property Database As New Database
        Public ReadOnly Property Editor As New Editor

        Public Function LockDocument() As DocumentLock
            Return New DocumentLock(Database)
        End Function
    End Class

    ''' <summary>
    ''' Holds the document's lock until disposed; nothing is opened for write without it.
    ''' </summary>
    Public NotInheritable Class DocumentLock
        Implements IDisposable

        Private ReadOnly _database As Database

        Friend Sub New(database As Database)
            _database = database
            _database.Locks += 1
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            _database.Locks -= 1
        End Sub
    End Class
End Namespace

Namespace Autodesk.AutoCAD.EditorInput
    Public Enum PromptStatus
        OK
        None
        Cancel
    End Enum

    Public Class PromptPointResult
        Public ReadOnly Property Status As PromptStatus
        Public ReadOnly Property Value As Point3d

        Friend Sub New(status As PromptStatus, value As Point3d)
            Me.Status = status
            Me.Value = value
        End Sub
    End Class

    Public Class Editor
        ''' <summary>
        ''' Asks for a point on standard input: "x,y" or "x,y,z" is OK, an empty line is Enter
        ''' (None), the end of input is Esc (Cancel); anything else is refused and asked again.
        ''' </summary>
        Public Function GetPoint(message As String) As PromptPointResult
            Do
                Console.Write(message)
                Dim line As String = Console.ReadLine()
                If line Is Nothing Then Return New PromptPointResult(PromptStatus.Cancel, Nothing)
                If line.Trim() = "" Then Return New PromptPointResult(PromptStatus.None, Nothing)
                Dim parts As String() = line.Split(","c)
                Dim xyz(2) As Double
                Dim valid As Boolean = parts.Length = 2 OrElse parts.Length = 3
                For i As Integer = 0 To parts.Length - 1
                    valid = valid AndAlso Double.TryParse(parts(i), NumberStyles.Float, CultureInfo.InvariantCulture, xyz(i))
                Next
                If valid Then Return New PromptPointResult(PromptStatus.OK, New Point3d(xyz(0), xyz(1), xyz(2)))
                Console.WriteLine("Invalid point.")
            Loop
        End Function
    End Class
End Namespace

Namespace Autodesk.AutoCAD.DatabaseServices
    Public Enum OpenMode
        ForRead
        ForWrite
    End Enum

    Public Structure ObjectId
        Friend ReadOnly Target As DBObject

        Friend Sub New(target As DBObject)
            Me.Target = target
        End Sub
    End Structure

    Public MustInherit Class DBObject
    End Class

    Public MustInherit Class Entity
        Inherits DBObject

        ''' <summary>
        ''' 256 is the default colour, by layer.
        ''' </summary>
        Public Property ColorIndex As Integer = 256
    End Class

    Public Class Polyline
        Inherits Entity

        Private ReadOnly _vertices As New List(Of Tuple(Of Point2d, Double, Double))

        Public Property Elevation As Double

        Public Sub AddVertexAt(index As Integer, point As Point2d, bulge As Double, startWidth As Double, endWidth As Double)
            _vertices.Insert(index, Tuple.Create(point, startWidth, endWidth))
        End Sub

        ''' <summary>
        ''' "Polyline colour x,y,z[start width-end width] …"
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim text As String = "Polyline " & ColorIndex
            For Each vertex As Tuple(Of Point2d, Double, Double) In _vertices
                text &= " " & New Point3d(vertex.Item1.X, vertex.Item1.Y, Elevation).ToString() & "[" & Number(vertex.Item2) & "-" & Number(vertex.Item3) & "]"
            Next
            Return text
        End Function
    End Class

    Public Class DBText
        Inherits Entity

        Public Property Position As Point3d
        Public Property Height As Double
        Public Property TextString As String

        ''' <summary>
        ''' "DBText colour x,y,z height "text""
        ''' </summary>
        Public Overrides Function ToString() As String
            Return "DBText " & ColorIndex & " " & Position.ToString() & " " & Number(Height) & " """ & TextString & """"
        End Function
    End Class

    Public Class BlockTableRecord
        Inherits DBObject

        ''' <summary>
        ''' The entity is drawn when the transaction that added it commits.
        ''' </summary>
        Public Function AppendEntity(entity As Entity) As ObjectId
            Return New ObjectId(entity)
        End Function
    End Class

    Public Class Database
        ''' <summary>
        ''' How many document locks are held.
        ''' </summary>
        Friend Locks As Integer

        Public ReadOnly Property CurrentSpaceId As New ObjectId(New BlockTableRecord)
        Public ReadOnly Property TransactionManager As New TransactionManager(Me)
    End Class

    Public Class TransactionManager
        Private ReadOnly _database As Database

        Friend Sub New(database As Database)
            _database = database
        End Sub

        Public Function StartTransaction() As Transaction
            Return New Transaction(_database)
        End Function
    End Class

    ''' <summary>
    ''' Prints on Commit every object that it added; one disposed of uncommitted prints nothing.
    ''' </summary>
    Public Class Transaction
        Implements IDisposable

        Private ReadOnly _database As Database
        Private ReadOnly _added As New List(Of DBObject)

        Friend Sub New(database As Database)
            _database = database
        End Sub

        Public Function GetObject(id As ObjectId, mode As OpenMode) As DBObject
            If mode = OpenMode.ForWrite AndAlso _database.Locks = 0 Then Throw New InvalidOperationException("eLockViolation")
            Return id.Target
        End Function

        Public Sub AddNewlyCreatedDBObject(obj As DBObject, add As Boolean)
            If add Then _added.Add(obj)
        End Sub

        Public Sub Commit()
            For Each obj As DBObject In _added
                Console.WriteLine(obj)
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
End Namespace
