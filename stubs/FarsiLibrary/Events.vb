' Stands in for FarsiLibrary's event arguments (FarsiLibrary.Win.Events) and theme list
' (FarsiLibrary.Win.Enums) used by the month view and the date picker.
Imports System.Drawing

Namespace FarsiLibrary.Win.Events

    ''' <summary>One day cell about to be drawn: its Persian date, where and on what to draw.
    ''' A handler that draws the day itself sets Handled, and the month view then leaves the number out.</summary>
    Public Class CustomDrawDayEventArgs
        Inherits EventArgs

        Private m_Graphics As Graphics
        Private m_Rectangle As Rectangle
        Private m_Year As Integer
        Private m_Month As Integer
        Private m_Day As Integer
        Private m_Handled As Boolean

        Public Sub New(ByVal g As Graphics, ByVal rect As Rectangle, ByVal year As Integer, ByVal month As Integer, ByVal day As Integer)
            m_Graphics = g
            m_Rectangle = rect
            m_Year = year
            m_Month = month
            m_Day = day
        End Sub

        Public ReadOnly Property Graphics() As Graphics
            Get
                Return m_Graphics
            End Get
        End Property

        Public ReadOnly Property Rectangle() As Rectangle
            Get
                Return m_Rectangle
            End Get
        End Property

        Public ReadOnly Property Year() As Integer
            Get
                Return m_Year
            End Get
        End Property

        Public ReadOnly Property Month() As Integer
            Get
                Return m_Month
            End Get
        End Property

        Public ReadOnly Property Day() As Integer
            Get
                Return m_Day
            End Get
        End Property

        Public Property Handled() As Boolean
            Get
                Return m_Handled
            End Get
            Set(ByVal value As Boolean)
                m_Handled = value
            End Set
        End Property
    End Class

    ''' <summary>Raised when the selected month or year of a month view changes.</summary>
    Public Class DateChangedEventArgs
        Inherits EventArgs
    End Class

End Namespace

Namespace FarsiLibrary.Win.Enums

    ''' <summary>Drawing styles; kept by the controls, all drawn alike.</summary>
    Public Enum ThemeTypes
        WindowsXP = 0
        Office2007 = 1
    End Enum

End Namespace
