' Stand-in for the Pocket PC's soft input panel (Microsoft.WindowsCE.Forms.InputPanel), which
' exists only on the device. It shows no keyboard: it keeps Enabled and raises EnabledChanged
' when Enabled changes, the only members the forms use.
Namespace Global.Microsoft.WindowsCE.Forms

    Public Class InputPanel

        Private m_Enabled As Boolean

        Public Event EnabledChanged As EventHandler

        Public Property Enabled() As Boolean
            Get
                Return m_Enabled
            End Get
            Set(ByVal Value As Boolean)
                If m_Enabled = Value Then Exit Property
                m_Enabled = Value
                RaiseEvent EnabledChanged(Me, EventArgs.Empty)
            End Set
        End Property

    End Class

End Namespace
