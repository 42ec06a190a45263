Imports System
''' <summary>
''' The Complex Class
''' </summary>
''' 
Public Class Complex

#Region " Complex variables "
    ''' <summary>
    ''' Gets the real part of a complex number.
    ''' </summary>
    ''' 
    Public X As Double

    ''' <summary>
    ''' Gets the imaginary part of a complex number.
    ''' </summary>
    ''' 
    Public Y As Double

#End Region

#Region " Intermediate complex variables "

    ''' <summary>
    ''' Gets the square of the complex number.
    ''' </summary>
    ''' 
    Public ReadOnly Property Sqr() As Complex
        Get
            ' Expands (X + iY)² to X² − Y² real and 2XY imaginary; for 3 + 2i this gives 5 + 12i.
            ' Each read builds a new Complex.
            Return New Complex(X * X - Y * Y, 2 * X * Y)
        End Get
    End Property

    Dim _p1, _p2, _p3 As Double

#End Region

#Region " Constructors "
    ''' <summary>
    ''' Constructs a complex number from a real number.
    ''' </summary>
    ''' 
    Public Sub New(ByVal re As Double)
        X = re
        Y = 0
    End Sub

    ''' <summary>
    ''' Constructs a complex number.
    ''' </summary>
    ''' 
    Public Sub New(ByVal re As Double, ByVal im As Double)
        X = re
        Y = im
    End Sub

#End Region

#Region " Operations "

    ''' <summary>
    ''' Return the sum of the supplied complex values.
    ''' </summary>
    ''' 
    Public Function Add(ByRef Z1 As Complex, ByRef Z2 As Complex) As Complex
        ' Reads only Z1 and Z2, never this instance, and returns a new object, so neither argument
        ' changes despite ByRef.
        Add = New Complex(Z1.X + Z2.X, Z1.Y + Z2.Y)
    End Function

    ''' <summary>
    ''' Return the product of the supplied complex values.
    ''' </summary>
    ''' 
    Public Function Product(ByRef Z1 As Complex, ByRef Z2 As Complex) As Complex
        ' Uses i² = −1: (1 + 2i)(3 + 4i) gives 3 − 8 = −5 real and 4 + 6 = 10 imaginary.
        Product = New Complex(Z1.X * Z2.X - Z1.Y * Z2.Y, _
                              Z1.X * Z2.Y + Z1.Y * Z2.X)
    End Function

    ''' <summary>
    ''' Return the sum of a complex and real value.
    ''' </summary>
    ''' 
    Public Function AddReal(ByRef Z1 As Complex, ByVal Re As Double) As Complex
        AddReal = New Complex(Z1.X + Re, Z1.Y)
    End Function

#End Region

End Class
