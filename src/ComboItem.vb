' Pairs a display caption with a stored value, so a list control shows the caption while code
' reads Value.
Option Strict On
Option Explicit On

Public Class ComboItem
    Private m_caption As String
    Private m_value As String
    Sub New(ByVal caption As String, ByVal value As String)

        m_caption = caption
        m_value = value

    End Sub

    ''' <summary>
    ''' List controls call ToString for the item's display text.
    ''' </summary>
    Overrides Function ToString() As String
        Return m_caption

    End Function

    ReadOnly Property Value() As String
        Get
            Return m_value
        End Get
    End Property

End Class
