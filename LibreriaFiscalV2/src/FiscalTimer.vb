' Timer that records whether its interval ran out since the last Reset. Elapsed sets IsExausted
' and stops the timer, and Reset clears the flag and starts a new countdown. Both run under
' m_lock, so a Reset and an Elapsed cannot interleave.
Option Explicit On

Public Class FiscalTimer
    Inherits System.Timers.Timer

#Region " Propiedades "

    Private m_isExausted As Boolean = False
    Private ReadOnly m_lock As New Object()
    Private m_resetAt As DateTime = DateTime.MinValue

    Public ReadOnly Property IsExausted() As Boolean
        Get
            Return m_isExausted
        End Get
    End Property

#End Region '  Propiedades

#Region " Constructor "

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Interval As Double)
        MyBase.New(Interval)
    End Sub

#End Region '  Constructor

#Region " Métodos "

    Public Overloads Sub Reset()
        SyncLock m_lock
            [Stop]()
            m_isExausted = False
            ' This timestamp lets the Elapsed handler discard a signal raised before this restart.
            m_resetAt = DateTime.Now
            Start()
        End SyncLock
    End Sub

    Public Overloads Sub Reset(ByVal Interval As Double)
        SyncLock m_lock
            [Stop]()
            MyBase.Interval = Interval
            m_isExausted = False
            m_resetAt = DateTime.Now
            Start()
        End SyncLock
    End Sub

#End Region '  Métodos

#Region " Manejadores de Eventos "

    Private Sub FiscalTimer_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles Me.Elapsed
        SyncLock m_lock
            ' An Elapsed signalled before the last Reset belongs to the previous countdown.
            If e.SignalTime <= m_resetAt Then Return
            m_isExausted = True
            ' Stopping makes the timer fire only once per countdown, and IsExausted stays True
            ' until the next Reset.
            [Stop]()
        End SyncLock
    End Sub

#End Region '   Manejadores de Eventos

End Class
