''' <summary>
''' Five structures hold related fields as plain value-type records with no behaviour; their array
''' fields start as Nothing and must be sized, for example with ReDim, before elements are assigned.
''' </summary>
Public Structure DBExtend
    Dim DBPath As String
    Dim DBRows As Integer
    Dim DBARows As Integer
End Structure
Public Structure DBName
    Dim RowString As String
    Dim ColString() As String
    Dim ColLength As Integer
    Dim RowExist As Boolean
End Structure
Public Structure DBPoint
    Dim PointIndex() As Integer
    Dim DBSum As Integer
End Structure
Public Structure DBMobInfo
    Dim RowString() As String
    Dim DBRows As Integer
End Structure
Public Structure DBMobPoint
    Dim RowIndex() As Integer
    Dim ColIndex() As Integer
End Structure
