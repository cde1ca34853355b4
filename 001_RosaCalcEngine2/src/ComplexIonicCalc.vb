''' <summary>
''' Ion passage for the charged solutes of an element, coupled by the membrane potential. The
''' caller fills, from index 0, Charge, DiffConst, Dm (permeability, gfd), CfEnter (inlet mmol/L),
''' PolarTempExp3 (polarization exponent E) and Area (ft²), then calls MembCalc2Flux, which leaves
''' the permeate mmol/L in CpTemp.
''' </summary>
Public Module ComplexIonicCalc
    Public Charge(15) As Double
    Public DiffConst(15) As Double
    Public Dm(15) As Double
    Public CfEnter(15) As Double
    Public PolarTempExp3(15) As Double
    Public CpTemp(15) As Double
    Public Area As Double

    ''' <summary>
    ''' For n ions, a feed of FeedFlow gpd and a flux in gfd. The bulk concentration is the inlet
    ''' one times the mean concentration factor along the element, −ln(1−r)/r at recovery
    ''' r = Flux·Area/FeedFlow. A common dimensionless potential ψ changes each ion's
    ''' permeability to Dm·e^(−zψ), so that s = Dm·e^(−zψ)/(Flux + Dm·e^(−zψ)) and, with the film
    ''' model Cm = Cp + (Cb − Cp)·E, Cp = s·Cb·E/(1 − s + s·E). ψ is found by bisection so that
    ''' Σz·Cp = 0: the permeate is electrically neutral.
    ''' </summary>
    Public Sub MembCalc2Flux(ByVal n As Integer, ByVal FeedFlow As Double, ByVal Flux As Double)
        Dim i As Integer
        Dim iStep As Integer
        Dim r As Double
        Dim dFactor As Double
        Dim dLo As Double
        Dim dHi As Double
        Dim dPsi As Double
        Dim dCharge As Double
        Dim s As Double
        Dim Cb As Double
        On Error GoTo ErrHandler

        r = Flux * Area / FeedFlow
        dFactor = 1
        If r > 0 Then dFactor = -Math.Log(1 - r) / r
        dLo = -20
        dHi = 20
        For iStep = 1 To 80
            dPsi = (dLo + dHi) / 2
            dCharge = 0
            For i = 0 To n - 1
                s = Dm(i) * Math.Exp(-Charge(i) * dPsi)
                s = s / (Flux + s)
                Cb = CfEnter(i) * dFactor
                CpTemp(i) = s * Cb * PolarTempExp3(i) / (1 - s + s * PolarTempExp3(i))
                dCharge = dCharge + Charge(i) * CpTemp(i)
            Next i
            ' Σz·Cp falls as ψ rises.
            If dCharge > 0 Then
                dLo = dPsi
            Else
                dHi = dPsi
            End If
        Next iStep
        Exit Sub
ErrHandler:
        EH.colMsg.Add("*Exception in ComplexIonicCalc:MembCalc2Flux: " & Err.Description)
    End Sub
End Module
