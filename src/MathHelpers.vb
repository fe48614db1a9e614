''' <summary>
''' Interpolates single values and whole 2-D grids, either linearly or on the squares of the values,
''' and scales arrays and matrices by constant or per-element factors. Each Matrix function walks
''' every cell of Array1 and hands that cell to the matching scalar function, so changing a scalar
''' formula also changes its grid version. The Mag variants scale from one known point through the
''' origin instead of between two points. No state is shared between calls.
''' </summary>
Public Module MathHelpers
    ''' <summary>
    ''' Returns y1 at x = x1 and y2 at x = x2; for example x1=0, x2=10, y1=2, y2=4, x=5 gives 2 +
    ''' 0.5*2 = 3. If x1 equals x2, Single division gives infinity or NaN rather than an exception.
    ''' </summary>
    Public Function LinearInterpolate(x1 As Single, x2 As Single, y1 As Single, y2 As Single, x As Single) As Single
        'It is assumed that x1 < x < x2 and y1 < y < y2
        Return (y1 + (x - x1) / (x2 - x1) * (y2 - y1))
    End Function
    Public Function LinearMagInterpolate(x1 As Single, y1 As Single, x As Single) As Single
        ' Scales y1 in proportion to x: x1=2, y1=6, x=3 gives 9.
        Return ((x * y1) / x1)
    End Function
    ''' <summary>
    ''' Interpolates y squared linearly and then takes the root: x1=0, x2=10, y1=3, y2=5, x=5 gives
    ''' sqrt(9 + 0.5*16), about 4.12, which is above the linear result of 4.
    ''' </summary>
    Public Function SquareInterpolate(x1 As Single, x2 As Single, y1 As Single, y2 As Single, x As Single) As Single
        'It is assumed that x1 < x < x2 and y1 < y < y2
        Return Math.Sqrt(CSng(Math.Pow(y1, 2) + (x - x1) / (x2 - x1) * (Math.Pow(y2, 2) - Math.Pow(y1, 2))))
    End Function
    Public Function SquareMagInterpolate(x1 As Single, y1 As Single, x As Single) As Single
        ' y grows with the square of x/x1: x1=2, y1=6, x=4 gives 24.
        Return y1 * Math.Pow((x / x1), 2)
    End Function
    ''' <summary>
    ''' The result takes the bounds of Array1, so Array2 must be at least that large in both
    ''' dimensions or indexing throws.
    ''' </summary>
    Public Function MatrixLinearInterpolate(Item1 As Single, Item2 As Single, Array1(,) As Single, Array2(,) As Single, Item As Single)
        Dim iLimit As Integer, jLimit As Integer
        Dim Matrix(Array1.GetUpperBound(0), Array1.GetUpperBound(1)) As Single
        iLimit = Array1.GetUpperBound(0)
        jLimit = Array1.GetUpperBound(1)
        For i = 0 To iLimit
            For j = 0 To jLimit
                Matrix(i, j) = MathHelpers.LinearInterpolate(Item1, Item2, Array1(i, j), Array2(i, j), Item)
            Next
        Next
        Return Matrix
    End Function
    Public Function MatrixLinearMagInterpolate(Item1 As Single, Array1(,) As Single, Item As Single)
        Dim iLimit As Integer, jLimit As Integer
        Dim Matrix(Array1.GetUpperBound(0), Array1.GetUpperBound(1)) As Single
        iLimit = Array1.GetUpperBound(0)
        jLimit = Array1.GetUpperBound(1)
        For i = 0 To iLimit
            For j = 0 To jLimit
                Matrix(i, j) = MathHelpers.LinearMagInterpolate(Item1, Array1(i, j), Item)
            Next
        Next
        Return Matrix
    End Function
    Public Function MatrixSquareInterpolate(Item1 As Single, Item2 As Single, Array1(,) As Single, Array2(,) As Single, Item As Single)
        Dim iLimit As Integer, jLimit As Integer
        Dim Matrix(Array1.GetUpperBound(0), Array1.GetUpperBound(1)) As Single
        iLimit = Array1.GetUpperBound(0)
        jLimit = Array1.GetUpperBound(1)
        For i = 0 To iLimit
            For j = 0 To jLimit
                Matrix(i, j) = MathHelpers.SquareInterpolate(Item1, Item2, Array1(i, j), Array2(i, j), Item)
            Next
        Next
        Return Matrix
    End Function
    Public Function MatrixSquareMagInterpolate(Item1 As Single, Array1(,) As Single, Item As Single)
        Dim iLimit As Integer, jLimit As Integer
        Dim Matrix(Array1.GetUpperBound(0), Array1.GetUpperBound(1)) As Single
        iLimit = Array1.GetUpperBound(0)
        jLimit = Array1.GetUpperBound(1)
        For i = 0 To iLimit
            For j = 0 To jLimit
                Matrix(i, j) = MathHelpers.SquareMagInterpolate(Item1, Array1(i, j), Item)
            Next
        Next
        Return Matrix
    End Function
    ''' <summary>
    ''' Builds a new array and leaves the input unchanged. An empty input gives an empty result.
    ''' </summary>
    Public Function FactorizeArray(Array() As Single, Factor1 As Single, Factor2 As Single, Factor3 As Single) As Single()
        Dim CorrectedPressures() As Single
        ReDim CorrectedPressures(Array.Length - 1)
        For i = 0 To Array.Length - 1
            CorrectedPressures(i) = Array(i) * Factor1 * Factor2 * Factor3
        Next
        Return CorrectedPressures
    End Function
    ''' <summary>
    ''' Unlike FactorizeArray, this scales the passed matrix in place and returns the same instance.
    ''' </summary>
    Public Function FactorizeMatrix(Matrix(,) As Single, Factor1 As Single, Factor2 As Single, Factor3 As Single) As Single(,)
        Dim rLimit As Integer = Matrix.GetLength(0) - 1
        Dim cLimit As Integer = Matrix.GetLength(1) - 1
        For r = 0 To rLimit
            For c = 0 To cLimit
                Matrix(r, c) = Matrix(r, c) * Factor1 * Factor2 * Factor3
            Next
        Next
        Return Matrix
    End Function
    ''' <summary>
    ''' Both factor arrays are indexed up to ArrayMain's length, so they must be at least that long.
    ''' </summary>
    Public Function FactorizeArraybyArray(ArrayMain() As Single, ArrayFactor1() As Single, ArrayFactor2() As Single) As Single()
        Dim ArrayCorrected() As Single, rLimit As Integer
        rLimit = ArrayMain.GetLength(0) - 1
        ReDim ArrayCorrected(rLimit)
        For r = 0 To rLimit
            ArrayCorrected(r) = ArrayMain(r) * ArrayFactor1(r) * ArrayFactor2(r)
        Next

        Return ArrayCorrected
    End Function
    ''' <summary>
    ''' A RowNumber outside the matrix's first dimension throws IndexOutOfRangeException.
    ''' </summary>
    Public Function RowFromMatrix(RowNumber As Integer, Matrix(,) As Single) As Single()
        Dim rowArray() As Single
        Dim iLimit As Integer = Matrix.GetUpperBound(1)
        ReDim rowArray(iLimit)
        For i = 0 To iLimit
            rowArray(i) = Matrix(RowNumber, i)
        Next

        Return rowArray
    End Function
End Module
