Public Class clsSymbol

    '*** Symbols
    Private mName As String
    Private mPrefix As String

    'set remarks of symbol
    Public Sub Define(ByVal Name As String, ByVal Prefix As String)
        mName = Name
        mPrefix = Prefix
    End Sub

    'retrieve name of symbol
    Public Function Name() As String
        Name = mName
    End Function

    'Retrieve prefix of symbol
    Public Function Prefix() As String
        Prefix = mPrefix
    End Function


    'PDF Page 109
    '*** Allow Free State
    Function AllowFreeState() As Boolean

        ' True only for circularity, cylindricity, flatness and straightness, the names where
        ' DatumRequired is False.
        AllowFreeState = Not DatumRequired() 'Allowed on all but (flatness, circularity, cylindricity, and straightness)

    End Function

    '*** Allow Projection
    Function AllowProjection() As Boolean

        ' Matches the same two names as AllowTangentPlane.
        Select Case Name()

            'Allow projection (orientation)
            Case "POSITION", "SYMMETRY"
                AllowProjection = True

            Case Else
                AllowProjection = False

        End Select

    End Function

    '*** Allow tangent plane
    Function AllowTangentPlane() As Boolean

        Select Case Name()

            'Allow tangent plane (orientation)
            Case "POSITION", "SYMMETRY"
                AllowTangentPlane = True

            Case Else
                AllowTangentPlane = False

        End Select

    End Function

    '*** allow diametric zone
    Function AllowDiametric() As Boolean

        Select Case mName
            Case "ANGULARITY", "PARALLELISM", "PERPENDICULARITY", "POSITION", "STRAIGHTNESS"
                AllowDiametric = True

            Case Else
                AllowDiametric = False

        End Select

    End Function

    '*** line or surface profile
    Function IsProfile() As Boolean 'line or surface

        Select Case mName
            Case "PROFILE OF A LINE", "PROFILE OF A SURFACE"
                IsProfile = True

            Case Else
                IsProfile = False

        End Select

    End Function

    '*** Datum Required All but form and profile of a surface or line
    'PDF Page 111
    Function DatumRequired() As Boolean

        ' Nothing or an unknown name falls to Case Else and counts as requiring datums.
        Select Case mName
            Case "CIRCULARITY", "CYLINDRICITY", "FLATNESS", "STRAIGHTNESS"

                DatumRequired = False 'datums forbidden

            Case Else
                DatumRequired = True 'datums can but need not be specified

        End Select

    End Function

    '*** Feature of size
    Function FeatureOfSize() As Boolean
        Select Case Name()
            Case "POSITION", "SYMMETRY", "PARALLELISM", "PERPENDICULARITY", "FLATNESS", "STRAIGHTNESS"
                FeatureOfSize = True

            Case Else
                FeatureOfSize = False
        End Select
    End Function

End Class
