''' <summary>
''' The construction of an element. SI units on the feed side: Effective_Surface_Area in m²,
''' Path_Length, Leaf_Length and Brine_Thickness in m. The permeate tube, interconnector and
''' adapter diameters and lengths are in inches. Pressure_Vessel scales and restores the area and
''' path length of one element through this object.
''' </summary>
Public Class ElementType
    ''' <summary>
    ''' All seventeen fields are Doubles that start at 0 and are stored as given; no setter checks a
    ''' range, so an unset or zero value passes unchanged to whatever reads the type.
    ''' </summary>
    Private mvarEffective_Surface_Area As Double
    Private mvarPath_Length As Double
    Private mvarLeaf_Length As Double
    Private mvarBrine_Thickness As Double
    Private mvarBypass_Flow_Factor As Double
    Private mvarPolarization_Coefficient As Double
    Private mvarPolarization_Exponent As Double
    Private mvarPressure_Drop_Coefficient As Double
    Private mvarPressure_Drop_Exponent As Double
    Private mvarAvgLengthFactor As Double
    Private mvarPWTID As Double
    Private mvarPWTLength As Double
    Private mvarInterConnID As Double
    Private mvarInterConnLength As Double
    Private mvarAdapterID As Double
    Private mvarAdapterLength As Double
    Private mvarPermOutletID As Double

    Public Property Effective_Surface_Area() As Double
        Get
            Effective_Surface_Area = mvarEffective_Surface_Area
        End Get
        Set(ByVal Value As Double)
            mvarEffective_Surface_Area = Value
        End Set
    End Property

    ''' <summary>
    ''' Stored apart from Effective_Surface_Area, so changing one does not update the other; the
    ''' example uses 0.94 m.
    ''' </summary>
    Public Property Path_Length() As Double
        Get
            Path_Length = mvarPath_Length
        End Get
        Set(ByVal Value As Double)
            mvarPath_Length = Value
        End Set
    End Property

    ''' <summary>
    ''' The example's 0.8 m leaf is shorter than its 0.94 m Path_Length; nothing here ties the two
    ''' together.
    ''' </summary>
    Public Property Leaf_Length() As Double
        Get
            Leaf_Length = mvarLeaf_Length
        End Get
        Set(ByVal Value As Double)
            mvarLeaf_Length = Value
        End Set
    End Property

    ''' <summary>
    ''' The example's 0.00071 m is 0.71 mm, about 28 thousandths of an inch (0.71 / 25.4).
    ''' </summary>
    Public Property Brine_Thickness() As Double
        Get
            Brine_Thickness = mvarBrine_Thickness
        End Get
        Set(ByVal Value As Double)
            mvarBrine_Thickness = Value
        End Set
    End Property

    Public Property Bypass_Flow_Factor() As Double
        Get
            Bypass_Flow_Factor = mvarBypass_Flow_Factor
        End Get
        Set(ByVal Value As Double)
            mvarBypass_Flow_Factor = Value
        End Set
    End Property

    Public Property Polarization_Coefficient() As Double
        Get
            Polarization_Coefficient = mvarPolarization_Coefficient
        End Get
        Set(ByVal Value As Double)
            mvarPolarization_Coefficient = Value
        End Set
    End Property

    Public Property Polarization_Exponent() As Double
        Get
            Polarization_Exponent = mvarPolarization_Exponent
        End Get
        Set(ByVal Value As Double)
            mvarPolarization_Exponent = Value
        End Set
    End Property

    Public Property Pressure_Drop_Coefficient() As Double
        Get
            Pressure_Drop_Coefficient = mvarPressure_Drop_Coefficient
        End Get
        Set(ByVal Value As Double)
            mvarPressure_Drop_Coefficient = Value
        End Set
    End Property

    Public Property Pressure_Drop_Exponent() As Double
        Get
            Pressure_Drop_Exponent = mvarPressure_Drop_Exponent
        End Get
        Set(ByVal Value As Double)
            mvarPressure_Drop_Exponent = Value
        End Set
    End Property

    Public Property AvgLengthFactor() As Double
        Get
            AvgLengthFactor = mvarAvgLengthFactor
        End Get
        Set(ByVal Value As Double)
            mvarAvgLengthFactor = Value
        End Set
    End Property

    ''' <summary>
    ''' This value and the six after it are in inches, unlike the metres above, so a value moved
    ''' between the two groups needs 0.0254 m per inch; the example's 0.9 in tube is about 22.9 mm.
    ''' </summary>
    Public Property PWTID() As Double
        Get
            PWTID = mvarPWTID
        End Get
        Set(ByVal Value As Double)
            mvarPWTID = Value
        End Set
    End Property

    ''' <summary>
    ''' The example's 40 in is about 1.016 m, longer than the 0.94 m Path_Length of the same
    ''' element.
    ''' </summary>
    Public Property PWTLength() As Double
        Get
            PWTLength = mvarPWTLength
        End Get
        Set(ByVal Value As Double)
            mvarPWTLength = Value
        End Set
    End Property

    Public Property InterConnID() As Double
        Get
            InterConnID = mvarInterConnID
        End Get
        Set(ByVal Value As Double)
            mvarInterConnID = Value
        End Set
    End Property

    ''' <summary>
    ''' The example's 6 in is about 0.152 m.
    ''' </summary>
    Public Property InterConnLength() As Double
        Get
            InterConnLength = mvarInterConnLength
        End Get
        Set(ByVal Value As Double)
            mvarInterConnLength = Value
        End Set
    End Property

    Public Property AdapterID() As Double
        Get
            AdapterID = mvarAdapterID
        End Get
        Set(ByVal Value As Double)
            mvarAdapterID = Value
        End Set
    End Property

    ''' <summary>
    ''' The example's 8 in is about 0.203 m.
    ''' </summary>
    Public Property AdapterLength() As Double
        Get
            AdapterLength = mvarAdapterLength
        End Get
        Set(ByVal Value As Double)
            mvarAdapterLength = Value
        End Set
    End Property

    ''' <summary>
    ''' The example's 1 in is 25.4 mm, wider than its 0.9 in permeate tube.
    ''' </summary>
    Public Property PermOutletID() As Double
        Get
            PermOutletID = mvarPermOutletID
        End Get
        Set(ByVal Value As Double)
            mvarPermOutletID = Value
        End Set
    End Property
End Class

''' <summary>
''' The body is empty, so every member comes from the generic colItems base.
''' </summary>
Public Class colElementTypes
    Inherits colItems(Of ElementType)
End Class
