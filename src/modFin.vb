Module modFin

    Public finestra As it.anit.base.clsFinestra

    ''' <summary>
    ''' Least-squares fit: builds the normal equations (XᵀX)·be = XᵀY and solves them by Cholesky.
    ''' Arrays are used from index 1 and index 0 is ignored. n = UBound(Y) observations and k =
    ''' UBound(be) coefficients, so X must reach (n, k).
    ''' </summary>
    Public Sub regr(ByRef Y() As Double, ByRef X(,) As Double, ByRef be() As Double)
        'scrive in formto matriciale il sistema X * be = Y e ne trova la soluzione usando la fattorizzazione di Cholesky
        'The following code snippets solve the linear system (1) with the method of normal equations

        On Error Resume Next
        Dim alpha, i, j, k, n As Int32
        Dim xy() As Double
        Dim xx(,) As Double
        n = UBound(Y)
        k = UBound(be)
        ReDim xy(k)
        ReDim xx(k, k)

        For j = 1 To k
            xy(j) = 0
            For alpha = 1 To n
                xy(j) = xy(j) + X(alpha, j) * Y(alpha)
            Next alpha
        Next j

        ' XᵀX is symmetric, so only the lower triangle is summed and then mirrored.
        For j = 1 To k
            For alpha = 1 To j
                xx(j, alpha) = 0
                For i = 1 To n
                    xx(j, alpha) = xx(j, alpha) + X(i, j) * X(i, alpha)
                Next i
                xx(alpha, j) = xx(j, alpha)
            Next alpha
        Next j

        'risolve XX * be = XY
        chol(xx, xy, be)

    End Sub

    ''' <summary>
    ''' Factors A = T·Tᵀ with T lower triangular, then solves by forward and back substitution. A
    ''' must be symmetric positive definite, or Sqrt gets a negative argument. Example: A =
    ''' [[4,2],[2,5]] gives T11 = 2, T21 = 1, T22 = 2.
    ''' </summary>
    Private Sub chol(ByRef A(,) As Double, ByRef Y() As Double, ByRef X() As Double)

        On Error Resume Next
        Dim row, col, Kount, k As Int32
        Dim Sum As Double
        Dim T(,) As Double
        k = UBound(Y)
        ReDim T(k, k)

        For row = 1 To k
            Sum = 0.0#
            For col = 1 To row - 1
                Sum = Sum + T(row, col) ^ 2
            Next col
            T(row, row) = Math.Sqrt(A(row, row) - Sum)

            For col = row + 1 To k
                Sum = 0.0#
                For Kount = 1 To row - 1
                    Sum = Sum + T(row, Kount) * T(col, Kount)
                Next Kount
                T(col, row) = (A(col, row) - Sum) / T(row, row)
            Next col
        Next row

        'The following code snippet solves the lower triangular system
        For row = 1 To k
            Sum = 0.0#
            For col = 1 To row - 1
                Sum = Sum + T(row, col) * X(col)
            Next col
            X(row) = (Y(row) - Sum) / T(row, row)
        Next row

        'The following code solves the upper triangular system
        For row = k To 1 Step -1
            Sum = 0.0#
            For col = row + 1 To k
                Sum = Sum + T(col, row) * X(col)
            Next col
            ' Back substitution works in place; X(row) still holds the forward result until it is
            ' overwritten here.
            X(row) = (X(row) - Sum) / T(row, row)
        Next row

    End Sub

End Module
