Imports System.Math

Public Class Serie
  Property Id
  Property Shots As List(Of Shot)

  Property IsVisible As Boolean

  ReadOnly Property Min As Double
    Get
      ' A series without shots reports 0 rather than throwing.
      If IsNothing(Shots) OrElse Shots.Count = 0 Then
        Return 0
      End If

      Return Shots.Min(Function(s) s.Speed)
    End Get
  End Property

  ReadOnly Property Max As Double
    Get
      If IsNothing(Shots) OrElse Shots.Count = 0 Then
        Return 0
      End If

      Return Shots.Max(Function(s) s.Speed)
    End Get
  End Property

  ReadOnly Property Avg As Double
    Get
      If IsNothing(Shots) OrElse Shots.Count = 0 Then
        Return 0
      End If

      Return Shots.Average(Function(s) s.Speed)
    End Get
  End Property

  ReadOnly Property ES As Double
    Get
      ' For example, speeds 850 and 862 give an ES of 12.
      Return Max - Min
    End Get
  End Property

  ''' <summary>
  ''' This is the sample standard deviation, dividing by n − 1. Without a shot list or with fewer
  ''' than two shots it returns 0, the Double default.
  ''' </summary>
  ReadOnly Property SD As Double
    Get
      Dim res As Double
      If Not IsNothing(Shots) AndAlso Shots.Count > 1 Then
        For Each sh In Shots
          res += Pow(sh.Speed - Avg, 2)
        Next

        Return Sqrt(res / (Shots.Count - 1))
      End If
    End Get
  End Property
End Class

Public Class Shot
  Property Nr As Integer
  Property Speed As Double
  Property Unit As String
End Class
