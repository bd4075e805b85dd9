Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.EditorInput
Imports Autodesk.AutoCAD.Geometry
Imports Autodesk.AutoCAD.Runtime

Public Class XYZDifferences
    ''' <summary>
    ''' The open window of commands and settings; the form sets it back to Nothing when it closes.
    ''' </summary>
    Public Shared _ShowForm As CommandsAndSettings

    <CommandMethod("XYZDIFFERENCES")>
    Public Sub ShowCommandsAndSettings()
        'Окно создаётся один раз и показывается немодальным
        If _ShowForm Is Nothing Then _ShowForm = New CommandsAndSettings
        Application.ShowModelessDialog(_ShowForm)
    End Sub

    <CommandMethod("XYZDIFF")>
    Public Sub XYZDIFF()
        'Отклонения в плане и по высоте
        DrawDifferences(True, True)
    End Sub

    <CommandMethod("XYDIFF")>
    Public Sub XYDIFF()
        'Отклонения в плане
        DrawDifferences(True, False)
    End Sub

    <CommandMethod("ZDIFF")>
    Public Sub ZDIFF()
        'Отклонения по высоте
        DrawDifferences(False, True)
    End Sub

    ''' <summary>
    ''' Asks for pairs of design and as-built points until Enter or Esc and draws the marks of each
    ''' pair in a transaction of its own. The document is locked, as a command started from a
    ''' modeless window must do.
    ''' </summary>
    Private Sub DrawDifferences(plan As Boolean, height As Boolean)
        Dim doc As Document = Application.DocumentManager.MdiActiveDocument
        Using doc.LockDocument()
            Do
                Dim design As PromptPointResult = doc.Editor.GetPoint(vbLf & "Укажите проектную точку: ")
                If design.Status <> PromptStatus.OK Then Exit Do
                Dim actual As PromptPointResult = doc.Editor.GetPoint(vbLf & "Укажите фактическую точку: ")
                If actual.Status <> PromptStatus.OK Then Exit Do
                Dim p As Point3d = design.Value, a As Point3d = actual.Value
                Using tr As Transaction = doc.Database.TransactionManager.StartTransaction()
                    Dim space As BlockTableRecord = tr.GetObject(doc.Database.CurrentSpaceId, OpenMode.ForWrite)
                    If plan Then
                        'Отклонение в плане, красное сверх включённого допуска
                        Dim d As Double = Math.Sqrt((a.X - p.X) ^ 2 + (a.Y - p.Y) ^ 2)
                        DrawMark(tr, space, p, a.X - p.X, a.Y - p.Y, UnitsText(d), My.Settings.XYToleranceOn AndAlso d > My.Settings.XYTolerance)
                    End If
                    If height Then
                        'Отклонение по высоте: вверх сверяется с допуском вверх, вниз - с допуском вниз
                        Dim dz As Double = a.Z - p.Z
                        Dim red As Boolean = If(dz > 0, My.Settings.ZUToleranceOn AndAlso dz > My.Settings.ZUTolerance, My.Settings.ZDToleranceOn AndAlso -dz > My.Settings.ZDTolerance)
                        DrawMark(tr, space, p, 0, dz, If(dz > 0, "+", "") & UnitsText(dz), red)
                    End If
                    tr.Commit()
                End Using
            Loop
        End Using
    End Sub

    ''' <summary>
    ''' A deviation in metres written in the chosen units: mm and cm rounded to whole numbers,
    ''' metres to three decimals.
    ''' </summary>
    Private Function UnitsText(deviation As Double) As String
        Return Math.Round(deviation * My.Settings.Units, If(My.Settings.Units = 1, 3, 0)).ToString()
    End Function

    ''' <summary>
    ''' Draws an arrow Scale long along (dx, dy) from the edge of the free zone round P, its last
    ''' third the head, with the text at its tip. A deviation of zero has no direction: only its
    ''' text is drawn, at P.
    ''' </summary>
    Private Sub DrawMark(tr As Transaction, space As BlockTableRecord, p As Point3d, dx As Double, dy As Double, text As String, red As Boolean)
        Dim scale As Double = My.Settings.Scale
        Dim label As New DBText With {.Position = p, .Height = scale / 5, .TextString = text}
        Dim length As Double = Math.Sqrt(dx ^ 2 + dy ^ 2)
        If length > 0 Then
            'Точка на направлении отклонения в s от границы свободной зоны
            Dim along = Function(s As Double) New Point2d(p.X + dx / length * (My.Settings.Freezone / 2 + s), p.Y + dy / length * (My.Settings.Freezone / 2 + s))
            Dim arrow As New Polyline With {.Elevation = p.Z}
            arrow.AddVertexAt(0, along(0), 0, 0, 0)
            arrow.AddVertexAt(1, along(scale * 2 / 3), 0, scale / 5, 0)
            arrow.AddVertexAt(2, along(scale), 0, 0, 0)
            label.Position = New Point3d(along(scale).X, along(scale).Y, p.Z)
            Append(tr, space, arrow, red)
        End If
        Append(tr, space, label, red)
    End Sub

    ''' <summary>
    ''' Adds an entity to the space: red (colour index 1) past an enabled tolerance, else of its
    ''' default colour.
    ''' </summary>
    Private Sub Append(tr As Transaction, space As BlockTableRecord, entity As Entity, red As Boolean)
        If red Then entity.ColorIndex = 1
        space.AppendEntity(entity)
        tr.AddNewlyCreatedDBObject(entity, True)
    End Sub
End Class
