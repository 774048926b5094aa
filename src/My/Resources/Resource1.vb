Namespace My.Resources

    ''' <summary>The LED images, under the name the device windows' designers use for them.</summary>
    Friend NotInheritable Class Resource1

        ''' <summary>
        ''' Forwards to the resource of the same name in Resources; the leading underscore is needed
        ''' because a VB name cannot start with the digit the resource name has.
        ''' </summary>
        Friend Shared ReadOnly Property _1_ledgrey() As System.Drawing.Bitmap
            Get
                Return Resources._1_ledgrey
            End Get
        End Property

        Friend Shared ReadOnly Property _1_Ledgreen() As System.Drawing.Bitmap
            Get
                Return Resources._1_Ledgreen
            End Get
        End Property

        Friend Shared ReadOnly Property _1_ledorange() As System.Drawing.Bitmap
            Get
                Return Resources._1_ledorange
            End Get
        End Property

        ''' <summary>
        ''' Unlike the other three, ledred has no _1_ prefix, as its resource name has none.
        ''' </summary>
        Friend Shared ReadOnly Property ledred() As System.Drawing.Bitmap
            Get
                Return Resources.ledred
            End Get
        End Property

    End Class

End Namespace
