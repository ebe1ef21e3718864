' Simulates one-dimensional transient heat conduction through a layered wall using linear finite
' elements and implicit Euler time stepping, then derives daily flux and temperature indicators
' from the result. calcola is the entry point. imposta meshes the layers of parete.materiali,
' builds the boundary temperature histories and the matrices, and solves a steady state for the
' starting profile. passo then advances one step at a time, solving each step with the Cholesky
' routine ris, and refreshes PCM capacities through scriviMatPcm first. calcFlusso turns the
' temperature field into fluxes, extremes, amplitude ratios and phase lags, and calls calcDelta
' and calcCapac, whose results the read-only properties expose.
Imports it.anit.base

Public Class clsElFin

    ''' <summary>
    ''' Conduction (stiffness) matrix over nodes 0..mNx, including the film coefficient mhe on row 0
    ''' and mhi on row mNx. It is tridiagonal and symmetric, and its conductivities never change
    ''' after imposta.
    ''' </summary>
    Dim mK(,) As Double
    ''' <summary>
    ''' Consistent capacity matrix: each element k adds rho*C*dx/3 to both of its diagonal entries
    ''' and rho*C*dx/6 off the diagonal, so rows must be rebuilt whenever mC changes.
    ''' </summary>
    Dim mM(,) As Double
    Dim mB(,) As Double
    ''' <summary>
    ''' Left-hand matrix M + dt*K of the implicit step, solved by ris in passo.
    ''' </summary>
    Dim mMat(,) As Double
    ''' <summary>
    ''' Right-hand matrix applied to the previous temperatures; it equals mM on the tridiagonal
    ''' band.
    ''' </summary>
    Dim mMatTN(,) As Double
    Dim mTN() As Double

    Dim mTe() As Double
    Dim mTi() As Double
    ''' <summary>
    ''' Temperature field indexed (time step 0..mNt, node 0..mNx). Node 0 faces mTe through mhe and
    ''' node mNx faces mTi through mhi.
    ''' </summary>
    Dim mT(,) As Double

    Dim mTime() As Double
    Dim mDeltaX() As Double
    Dim mDeltaT As Double
    ''' <summary>
    ''' Target element count used to split the wall; imposta replaces it with the actual sum of the
    ''' layer element counts.
    ''' </summary>
    Dim mNx As Integer = 40
    Dim mNt As Integer
    Dim mLambda() As Double
    Dim mRho() As Double
    Dim mC() As Double
    Dim mAlpha() As Double

    Dim IDpcm As Integer
    ''' <summary>
    ''' For each element index k, holds the 1-based position of its material in parete.materiali
    ''' when that material is PCM, and 0 otherwise.
    ''' </summary>
    Dim pcm() As Integer

    Dim mhi As Double
    Dim mhe As Double

    Dim mPhiI() As Double
    Dim mPhiE() As Double
    Dim mTs() As Double
    Dim mPhiS() As Double

    Dim mYie As Double
    Dim mYee As Double
    Dim mYii As Double
    Dim mFa As Double
    Dim mPhi As Double
    Dim mPhiT As Double
    Dim mPhiPhi As Double
    Dim mCe As Double
    Dim mCi As Double


    Dim mDelta As Double
    Dim mCpDelta As Double

    ''' <summary>
    ''' Conductive flux per time step and element (1..mNx). It is positive when temperature falls
    ''' from node k-1 to node k.
    ''' </summary>
    Dim mFlusso(,) As Double

    ''' <summary>
    ''' Boundary air temperature limits. They are read by imposta, so they must be set before
    ''' calcola.
    ''' </summary>
    Public TeMax As Double = 65
    Public TeMin As Double = 20
    Public TiMax As Double = 26
    Public TiMin As Double = 26


    ''' <summary>
    ''' Value 1 selects a ramp-then-hold boundary over a single pass; any other value selects daily
    ''' sinusoids repeated until the periodic regime is reached.
    ''' </summary>
    Public tipoBordo As Byte

    Dim mQi As Double
    Dim mQe As Double

    Dim mTmaxE As Double
    Dim mTminE As Double
    Dim mTmaxI As Double
    Dim mTminI As Double

    Dim mPhiMaxE As Double
    Dim mPhiMinE As Double
    Dim mPhiMaxI As Double
    Dim mPhiMinI As Double

    Dim mTmaxSupE As Double
    Dim mTminSupE As Double
    Dim mTmaxSupI As Double
    Dim mTminSupI As Double

    Public rappT As Double
    Public rappPhi As Double

    Dim mNiter As Integer

    Dim Tcp1 As Double
    ''' <summary>
    ''' Table position of the last PCM lookup, kept between calls so that each search resumes from
    ''' where the previous one stopped.
    ''' </summary>
    Dim indTcp As Integer

    ''' <summary>
    ''' A 60 s step gives mNt = 86400/60 = 1440 steps, which is one day.
    ''' </summary>
    Public Sub New()
        mDeltaT = 60
        mNt = 86400 / mDeltaT
        mhe = 25
        mhi = 7.69


    End Sub
    ''' <summary>
    ''' Runs the whole simulation. The periodic case repeats full days, copying the end-of-day
    ''' profile into step 0, until no node changes by more than eps between consecutive days.
    ''' </summary>
    Public Sub calcola()
        Dim errTe, errTi, errT, errMaxT As Double
        Dim i, l As Integer
        Dim eps As Double = 0.01

        errT = 1
        errMaxT = 10

        imposta()
        ' Ramp case: one pass through the day, starting from the steady-state profile.
        If tipoBordo = 1 Then
            For i = 1 To mNt
                passo(i)
            Next
        Else
            mNiter = 0
            ' errT starts at 1 so the first day always runs. errMaxT keeps the previous day's
            ' error for the divergence test.
            Do While (errT > eps)
                For i = 1 To mNt
                    passo(i)
                Next
                errT = 0
                ' errT becomes the largest change at any node between the start and end of the
                ' day. For example, per-day errors of 0.5, 0.1, 0.02 and 0.008 stop the loop after
                ' 4 days.
                For l = 0 To mNx
                    If errT < Math.Abs(mT(mNt, l) - mT(0, l)) Then errT = Math.Abs(mT(mNt, l) - mT(0, l))
                    mT(0, l) = mT(mNt, l)
                Next
                mNiter = mNiter + 1
                My.Application.DoEvents()
                frmDina.lblIter.Text = mNiter.ToString
                ' After more than two days, an error larger than the previous day's error stops
                ' the iteration with a message instead of looping forever.
                If Niter > 2 And errT > errMaxT Then
                    MessageBox.Show("Non converge")
                    Exit Do
                End If
                errMaxT = errT
            Loop
        End If
        calcFlusso()
    End Sub
    ''' <summary>
    ''' Builds the mesh, boundary histories and matrices, then sets mT(0, ·) to the steady state for
    ''' the step-0 boundary temperatures. Must run before any passo.
    ''' </summary>
    Private Sub imposta()
        Dim k, Index, ii, mat, i As Integer
        Dim materiale As clsMateriale

        Dim deltaXmin As Double
        Dim t() As Double
        Dim Tau() As Double
        For Each materiale In parete.materiali
            ' Each layer gets elements in proportion to its share of the wall thickness, with a
            ' minimum of one. For example, a layer that is half the wall gets 20 of the 40.
            materiale.nX = mNx * materiale.spess / parete.spess
            If materiale.nX < 1 Then materiale.nX = 1
            materiale.deltaX = materiale.spess / materiale.nX
        Next

        ' mNx becomes the real total element count, and every array below is sized from it.
        mNx = 0
        For Each materiale In parete.materiali
            mNx = mNx + materiale.nX
        Next
        ReDim mTe(mNt), mTi(mNt)
        ReDim mT(mNt, mNx)
        ReDim mB(1, mNx), mDeltaX(mNx), mTN(mNx)
        ReDim mM(mNx, mNx), mK(mNx, mNx), mMat(mNx, mNx), mMatTN(mNx, mNx)
        ReDim mLambda(mNx), mRho(mNx), mC(mNx), mAlpha(mNx), pcm(mNx)
        ReDim mTime(mNt)
        IDpcm = 0
        ' Element indices run 1..mNx layer by layer. Index starts at 0 because it is a fresh
        ' local, and element k spans nodes k-1 to k with thickness mDeltaX(k).
        For mat = 1 To parete.materiali.Count
            With parete.materiali(mat - 1)
                If .cat = "PCM" Then
                    IDpcm = .ID
                    .caricaCp()
                End If
                For k = 1 To .nX
                    Index = Index + 1
                    mDeltaX(Index) = .deltaX
                    ' A layer with no conductivity gets one derived from its thickness and Res,
                    ' which also updates the material object.
                    If .lambda = 0 Then .lambda = .spess / .Res
                    mLambda(Index) = .lambda
                    mRho(Index) = .rho
                    mC(Index) = .C
                    mAlpha(Index) = mLambda(Index) / (mRho(Index) * mC(Index))
                    If .cat = "PCM" Then
                        pcm(Index) = mat
                    End If
                Next
            End With
        Next
        ' Fills mNt+1 samples so that both step 0 and step mNt exist.
        For Index = 0 To mNt
            mTime(Index) = mDeltaT * Index
            If tipoBordo = 1 Then
                ' The ramp rises linearly from Min to Max over the first half period and then
                ' holds at Max. For example, with Nt = 1440, step 360 gives Min + 0.5*(Max-Min).
                If Index < Nt / 2 Then
                    mTi(Index) = TiMin + 2 * (TiMax - TiMin) * Index / Nt
                    mTe(Index) = TeMin + 2 * (TeMax - TeMin) * Index / Nt
                Else
                    mTi(Index) = TiMax
                    mTe(Index) = TeMax
                End If
            Else
                ' The Ti sine is phase-shifted by +π/2 and peaks at t = 0. The Te sine is shifted
                ' by -π/2, is at its minimum at t = 0 and peaks at 64800 s (step 1080).
                mTi(Index) = (TiMax + TiMin) / 2 + (TiMax - TiMin) / 2 * Math.Sin(Math.PI / 2 + 2 * Math.PI * (mTime(Index) / 86400))
                mTe(Index) = (TeMax + TeMin) / 2 + (TeMax - TeMin) / 2 * Math.Sin(-Math.PI / 2 + 2 * Math.PI * (mTime(Index) / 86400))
            End If
        Next

        ' Assembles the tridiagonal rows. Row 0 uses element 1 plus mhe, row mNx uses element mNx
        ' plus mhi, and each interior row i combines elements i and i+1.
        For i = 0 To mNx
            Select Case i
                Case 0
                    mK(i, i) = mhe + mLambda(1) / mDeltaX(i + 1)
                    mK(i, i + 1) = -mLambda(i + 1) / mDeltaX(i + 1)
                    mM(i, i) = mRho(1) * mC(1) * mDeltaX(i + 1) / 3
                    mM(i, i + 1) = mRho(1) * mC(1) * mDeltaX(i + 1) / 6
                    mB(1, i) = mhe * mTe(0)
                    mMat(i, i) = mM(i, i) + mDeltaT * mK(i, i)
                    mMat(i, i + 1) = mM(i, i + 1) + mDeltaT * mK(i, i + 1)
                    mMatTN(i, i) = mM(i, i)
                    mMatTN(i, i + 1) = mM(i, i + 1)
                Case mNx
                    mK(i, i) = mLambda(i) / mDeltaX(i) + mhi
                    mK(i, i - 1) = -mLambda(i) / mDeltaX(i)
                    mM(i, i) = mRho(mNx) * mC(mNx) * mDeltaX(i) / 3
                    mM(i, i - 1) = mRho(mNx) * mC(mNx) * mDeltaX(i) / 6
                    mB(1, i) = mhi * mTi(0)
                    mMat(i, i) = mM(i, i) + mDeltaT * mK(i, i)
                    mMat(i, i - 1) = mM(i, i - 1) + mDeltaT * mK(i, i - 1)
                    mMatTN(i, i) = mM(i, i)
                    mMatTN(i, i - 1) = mM(i, i - 1)
                Case Else
                    mK(i, i) = mLambda(i) / mDeltaX(i) + mLambda(i + 1) / mDeltaX(i + 1)
                    mK(i, i - 1) = -mLambda(i) / mDeltaX(i)
                    mK(i, i + 1) = -mLambda(i + 1) / mDeltaX(i + 1)
                    mM(i, i) = (mRho(i) * mC(i) * mDeltaX(i) + mRho(i + 1) * mC(i + 1) * mDeltaX(i + 1)) / 3
                    mM(i, i - 1) = mRho(i) * mC(i) * mDeltaX(i) / 6
                    mM(i, i + 1) = mRho(i + 1) * mC(i + 1) * mDeltaX(i + 1) / 6
                    mMat(i, i) = mM(i, i) + mDeltaT * mK(i, i)
                    mMat(i, i - 1) = mM(i, i - 1) + mDeltaT * mK(i, i - 1)
                    mMat(i, i + 1) = mM(i, i + 1) + mDeltaT * mK(i, i + 1)

                    mMatTN(i, i) = mM(i, i)
                    mMatTN(i, i - 1) = mM(i, i - 1)
                    mMatTN(i, i + 1) = mM(i, i + 1)
            End Select
        Next
        ' The load vector is nonzero only at the two end nodes (h*T_air). Solving K*t = load
        ' therefore gives the steady conduction profile for the step-0 boundary temperatures.
        ReDim t(mNx), Tau(mNx)
        For ii = 0 To mNx
            Tau(ii) = mB(1, ii) 'T_E_inf(0)*h_E
        Next
        ris(mK, Tau, t)
        For Index = 0 To mNx
            mT(0, Index) = t(Index)
        Next
    End Sub
    ''' <summary>
    ''' Updates the specific heat of each PCM element from its temperature at step Index, then
    ''' rebuilds only the matrix rows touching a PCM element. K is left alone because the
    ''' conductivities stay fixed.
    ''' </summary>
    Private Sub scriviMatPcm(ByVal Index As Integer)
        Dim k, i As Integer
        Dim m As New clsMateriale
        For k = 1 To mNx
            If pcm(k) > 0 Then
                m = parete.materiali(pcm(k) - 1)
                ' Tcp1 holds the last temperature examined and decides whether to search the Tcp
                ' table upward or downward from indTcp. The table is 1-based up to dimVett.
                If indTcp = 0 Then Tcp1 = m.Tcp(1)
                If mT(Index, k) < m.Tcp(1) Then
                    indTcp = 0
                ElseIf mT(Index, k) > m.Tcp(m.dimVett) Then
                    indTcp = m.dimVett
                ElseIf mT(Index, k) > Tcp1 Then
                    Do While mT(Index, k) > m.Tcp(indTcp + 1)
                        indTcp = indTcp + 1
                    Loop
                ElseIf mT(Index, k) <= Tcp1 Then
                    Do While mT(Index, k) < m.Tcp(indTcp)
                        indTcp = indTcp - 1
                    Loop
                End If
                ' At step 0 and when heating, Cp is used. When the element cooled since the
                ' previous step, CpDec is used instead. In both cases the value is clamped to the
                ' first or last entry outside the table and taken from interp between the
                ' bracketing entries inside it.
                If Index = 0 Then
                    If indTcp = 0 Then
                        mC(k) = m.Cp(1)
                    ElseIf indTcp = m.dimVett Then
                        mC(k) = m.Cp(indTcp)
                    Else
                        mC(k) = interp(mT(Index, k), m.Tcp(indTcp), m.Tcp(indTcp + 1), m.Cp(indTcp), m.Cp(indTcp + 1))
                    End If
                ElseIf mT(Index, k) < mT(Index - 1, k) Then
                    If indTcp = 0 Then
                        mC(k) = m.CpDec(1)
                    ElseIf indTcp = m.dimVett Then
                        mC(k) = m.CpDec(indTcp)
                    Else
                        mC(k) = interp(mT(Index, k), m.Tcp(indTcp), m.Tcp(indTcp + 1), m.CpDec(indTcp), m.CpDec(indTcp + 1))
                    End If
                Else
                    If indTcp = 0 Then
                        mC(k) = m.Cp(1)
                    ElseIf indTcp = m.dimVett Then
                        mC(k) = m.Cp(indTcp)
                    Else
                        mC(k) = interp(mT(Index, k), m.Tcp(indTcp), m.Tcp(indTcp + 1), m.Cp(indTcp), m.Cp(indTcp + 1))
                    End If
                End If
                ' The same indTcp and Tcp1 carry over to the next PCM element and to the next
                ' call, so the search is shared by all PCM elements.
                Tcp1 = mT(Index, k)

            End If
        Next

        ' Row rebuild rule matching imposta: row 0 depends on element 1, row mNx on element mNx,
        ' and interior row i on elements i and i+1. A row is rebuilt if any of those elements is
        ' PCM.
        For i = 0 To mNx
            Select Case i
                Case 0
                    If pcm(1) > 0 Then
                        mM(i, i) = mRho(1) * mC(1) * mDeltaX(i + 1) / 3
                        mM(i, i + 1) = mRho(1) * mC(1) * mDeltaX(i + 1) / 6
                        mMat(i, i) = mM(i, i) + mDeltaT * mK(i, i)
                        mMat(i, i + 1) = mM(i, i + 1) + mDeltaT * mK(i, i + 1)

                        mMatTN(i, i) = mM(i, i)
                        mMatTN(i, i + 1) = mM(i, i + 1)
                    End If
                Case mNx
                    If pcm(mNx) > 0 Then
                        mM(i, i) = mRho(mNx) * mC(mNx) * mDeltaX(i) / 3
                        mM(i, i - 1) = mRho(mNx) * mC(mNx) * mDeltaX(i) / 6
                        mMat(i, i) = mM(i, i) + mDeltaT * mK(i, i)
                        mMat(i, i - 1) = mM(i, i - 1) + mDeltaT * mK(i, i - 1)

                        mMatTN(i, i) = mM(i, i)
                        mMatTN(i, i - 1) = mM(i, i - 1)
                    End If
                Case Else
                    If (pcm(i) + pcm(i + 1)) > 0 Then
                        mM(i, i) = (mRho(i) * mC(i) * mDeltaX(i) + mRho(i + 1) * mC(i + 1) * mDeltaX(i + 1)) / 3
                        mM(i, i - 1) = mRho(i) * mC(i) * mDeltaX(i) / 6
                        mM(i, i + 1) = mRho(i + 1) * mC(i + 1) * mDeltaX(i + 1) / 6

                        mMat(i, i) = mM(i, i) + mDeltaT * mK(i, i)
                        mMat(i, i - 1) = mM(i, i - 1) + mDeltaT * mK(i, i - 1)
                        mMat(i, i + 1) = mM(i, i + 1) + mDeltaT * mK(i, i + 1)

                        mMatTN(i, i) = mM(i, i)
                        mMatTN(i, i - 1) = mM(i, i - 1)
                        mMatTN(i, i + 1) = mM(i, i + 1)
                    End If
            End Select
        Next

    End Sub

    ''' <summary>
    ''' Solves mat*x = t by Cholesky. It factors mat as a*aᵀ with a lower triangular, then does
    ''' forward and back substitution. This needs mat to be symmetric positive definite, which holds
    ''' for M + dt*K and K. The factorisation is recomputed on every call.
    ''' </summary>
    Private Sub ris(ByRef mat(,) As Double, ByRef t() As Double, ByRef x() As Double)
        Dim n As Integer
        Dim a(,) As Double
        Dim somma As Double

        n = t.Length - 1
        ReDim a(n, n)

        ' Column j of row i is computed from the already-finished rows j < i. The diagonal is the
        ' square root of what remains after subtracting the row's squares.
        For i = 0 To n
            For j = 0 To i - 1
                somma = 0
                For k = 0 To j - 1
                    somma = somma + a(i, k) * a(j, k)
                Next
                a(i, j) = (mat(i, j) - somma) / a(j, j)
            Next
            somma = 0
            For k = 0 To i - 1
                somma = somma + a(i, k) * a(i, k)
            Next
            a(i, i) = Math.Sqrt(mat(i, i) - somma)
        Next
        ' Forward substitution a*y = t, storing y in x.
        For i = 0 To n
            somma = 0
            For k = 0 To i - 1
                somma = somma + a(i, k) * x(k)
            Next
            x(i) = (t(i) - somma) / a(i, i)
        Next
        ' Back substitution aᵀ*x = y. It reads a(k, i) to use the transpose without building it.
        For i = n To 0 Step -1
            somma = 0
            For k = i + 1 To n
                somma = somma + a(k, i) * x(k)
            Next
            x(i) = (x(i) - somma) / a(i, i)
        Next
    End Sub

    ''' <summary>
    ''' Advances from step Index-1 to Index by implicit Euler: (M + dt*K)*T_new = M*T_old +
    ''' dt*B_new, where B is nonzero only at the two end nodes.
    ''' </summary>
    Private Sub passo(ByVal Index As Integer)

        Dim i As Integer
        Dim T_N(mNx), tau(mNx) As Double

        ' Row 1 of mB gets the current step's boundary loads h*T_air, and row 0 keeps the previous
        ' ones.
        mB(0, 0) = mB(1, 0)
        mB(1, 0) = mhe * mTe(Index)
        mB(0, mNx) = mB(1, mNx)
        mB(1, mNx) = mhi * mTi(Index)

        For i = 0 To mNx
            T_N(i) = mT(Index - 1, i)
        Next
        If IDpcm > 0 Then
            ' Capacities are taken from the previous step's temperatures, so the PCM update lags
            ' one step behind the solve.
            scriviMatPcm(Index - 1)
        End If
        ' T_N is read here before ris overwrites it with the new temperatures.
        prodMatVett(mMatTN, T_N, mTN)
        mTN(0) = mTN(0) + mDeltaT * mB(1, 0)
        mTN(mNx) = mTN(mNx) + mDeltaT * mB(1, mNx)
        ris(mMat, mTN, T_N)

        For i = 0 To mNx
            mT(Index, i) = T_N(i)
        Next

    End Sub
    Private Sub calcClat()

    End Sub
    ''' <summary>
    ''' Multiplies mat by vett into ris, using the vector's length as the size. Every entry of ris
    ''' is overwritten.
    ''' </summary>
    Private Sub prodMatVett(ByRef mat(,) As Double, ByRef vett() As Double, ByRef ris() As Double)
        Dim i, j, l As Integer
        l = vett.Length
        For i = 0 To l - 1
            ris(i) = 0
            For j = 0 To l - 1
                ris(i) = ris(i) + mat(i, j) * vett(j)
            Next
        Next
    End Sub
    ''' <summary>
    ''' Post-processes the full field. Extremes start from ±10000 sentinels, and the index variables
    ''' record the first step at which each maximum occurs.
    ''' </summary>
    Private Sub calcFlusso()
        Dim j, k, index1, index2, indexTe, indexTi, indexSup1, indexSup2, Index As Integer
        Dim PhiMax, PhiMin, TsMax, TsMin As Double
        ReDim mPhiE(mNt), mPhiI(mNt), mPhiS(mNt), mTs(mNt)
        ReDim mFlusso(mNt, mNx)

        PhiMax = -10000 : PhiMin = 10000
        TsMax = -10000 : TsMin = 10000
        mTmaxE = -10000 : mTminE = 10000
        mTmaxI = -10000 : mTminI = 10000
        mTmaxSupE = -10000 : mTminSupE = 10000
        mTmaxSupI = -10000 : mTminSupI = 10000

        mPhiMinE = 10000 : mPhiMaxE = -10000
        mPhiMinI = 10000 : mPhiMaxI = -10000

        For j = 0 To mNt
            For k = 1 To mNx
                ' Fourier flux in element k from the temperature difference across it, for every
                ' step.
                mFlusso(j, k) = -mLambda(k) * (mT(j, k) - mT(j, k - 1)) / mDeltaX(k)
            Next

        Next

        mQe = 0
        mQi = 0
        For Index = 0 To mNt
            ' mPhiE is heat entering node 0 from the Te air, and mPhiI is heat leaving node mNx
            ' into the Ti air.
            mPhiE(Index) = mhe * (mTe(Index) - mT(Index, 0))
            mPhiI(Index) = -mhi * (mTi(Index) - mT(Index, mNx))

            ' Rectangle-rule daily totals over all mNt+1 samples.
            mQe = mQe + mDeltaT * mPhiE(Index)
            mQi = mQi + mDeltaT * mPhiI(Index)

            ' mPhiS is the steady flux through the wall's U value, and mTs is the surface
            ' temperature that would give mPhiI under that same U.
            mPhiS(Index) = parete.U * (mTe(Index) - mTi(Index))
            mTs(Index) = mTi(Index) + mPhiI(Index) / parete.U

            If PhiMax < mPhiS(Index) Then PhiMax = mPhiS(Index)
            If PhiMin > mPhiS(Index) Then PhiMin = mPhiS(Index)

            If TsMax < mTs(Index) Then TsMax = mTs(Index)
            If TsMin > mTs(Index) Then TsMin = mTs(Index)

            If mPhiMaxI < mPhiI(Index) Then
                mPhiMaxI = mPhiI(Index)
                index2 = Index
            End If
            If mPhiMinI > mPhiI(Index) Then mPhiMinI = mPhiI(Index)

            If mPhiMaxE < mPhiE(Index) Then
                mPhiMaxE = mPhiE(Index)
                index1 = Index
            End If
            If mPhiMinE > mPhiE(Index) Then mPhiMinE = mPhiE(Index)

            If mTminE > mTe(Index) Then mTminE = mTe(Index)
            If mTmaxE < mTe(Index) Then
                mTmaxE = mTe(Index)
                indexTe = Index
            End If
            If mTminI > mTi(Index) Then mTminI = mTi(Index)
            If mTmaxI < mTi(Index) Then
                mTmaxI = mTi(Index)
                indexTi = Index
            End If

            If mTminSupE > mT(Index, 0) Then mTminSupE = mT(Index, 0)
            If mTmaxSupE < mT(Index, 0) Then
                mTmaxSupE = mT(Index, 0)
                indexSup1 = Index
            End If
            If mTminSupI > mT(Index, mNx) Then mTminSupI = mT(Index, mNx)
            If mTmaxSupI < mT(Index, mNx) Then
                mTmaxSupI = mT(Index, mNx)
                indexSup2 = Index
            End If
        Next
        ' Ratios of peak-to-peak swings, Ti side over Te side, for surface flux and for surface
        ' temperature.
        rappPhi = (mPhiMaxI - mPhiMinI) / (mPhiMaxE - mPhiMinE)
        rappT = (mTmaxSupI - mTminSupI) / (mTmaxSupE - mTminSupE)
        If mTmaxE <> mTminE Then
            mYee = (mPhiMaxE - mPhiMinE) / (mTmaxE - mTminE)
            mYie = (mPhiMaxI - mPhiMinI) / (mTmaxE - mTminE)
        Else
            mYee = 0
            mYie = 0
        End If
        If mTmaxI <> mTminI Then
            mYii = (mPhiMaxI - mPhiMinI) / (mTmaxI - mTminI)
        Else
            mYii = 0
        End If
        ' Phase lags in hours from step differences, wrapped into 0..24. For example, a Ti flux
        ' peak at step 300 and a Te peak at step 1080 give (300-1080)*60/3600 = -13, which becomes
        ' 11 h.
        mPhi = (index2 - indexTe) * mDeltaT / 3600
        mPhiT = (indexSup2 - indexSup1) * mDeltaT / 3600
        mPhiPhi = (index2 - index1) * mDeltaT / 3600
        If mPhi < 0 Then mPhi = mPhi + 24
        If mPhiT < 0 Then mPhiT = mPhiT + 24
        If mPhiPhi < 0 Then mPhiPhi = mPhiPhi + 24
        ' Divides the peak-to-peak transmittance Yie by parete.U.
        mFa = mYie / parete.U
        calcDelta()
        calcCapac()
    End Sub
    ''' <summary>
    ''' For each side, a value is formed from a phasor of magnitude Yee (or Yii) at angle mPhi,
    ''' minus the real value Yie. ModCompl of that difference is then divided by the daily angular
    ''' frequency ω = 2π/86400. A zero admittance gives 0.
    ''' </summary>
    Private Sub calcCapac()
        Dim omega As Double = 2 * Math.PI / 86400
        Dim x As compl
        Dim z1, z2 As compl

        If mYee = 0 Then
            mCe = 0
        Else
            ' Hours become radians at 2π per 24 h. For example, mPhi = 6 gives π/2.
            z1.Re = mYee * Math.Cos(mPhi * 2 * Math.PI / 24)
            z1.Im = mYee * Math.Sin(mPhi * 2 * Math.PI / 24)
            z2.Re = mYie

            x.Re = z1.Re - z2.Re
            x.Im = z1.Im - z2.Im
            mCe = ModCompl(x) / omega

        End If

        If mYii = 0 Then
            mCi = 0
        Else
            z1.Re = mYii * Math.Cos(mPhi * 2 * Math.PI / 24)
            z1.Im = mYii * Math.Sin(mPhi * 2 * Math.PI / 24)
            z2.Re = mYie

            x.Re = z1.Re - z2.Re
            x.Im = z1.Im - z2.Im
            mCi = ModCompl(x) / omega

        End If


    End Sub
    ''' <summary>
    ''' Finds the depth at which the daily temperature swing falls to 1/e of the Te air swing,
    ''' interpolating linearly inside the element where it crosses. Only the first element's
    ''' conductivity and density are used.
    ''' </summary>
    Private Sub calcDelta()
        Dim Index As Integer
        Dim cond, del1, del2, conv As Double
        Dim Lambda As Double
        Dim rho As Double

        Dim tautot As Double

        Dim TMax, TMin As Double
        Dim Index2 As Integer

        Lambda = mLambda(1)
        rho = mRho(1)

        tautot = 3600 * 24
        conv = TeMax - TeMin
        del2 = conv
        del1 = conv
        ' Walks nodes from 1 inward. del1 and del2 are the swings at the previous and current
        ' node, and del1 starts as the air swing. If no node drops below the threshold, the last
        ' two nodes are used and the depth is extrapolated.
        Do While del2 > conv / Math.Exp(1)
            Index = Index + 1
            If Index > mNx Then Exit Do
            del1 = del2
            TMax = -10000
            TMin = 10000
            For Index2 = 0 To mNt
                If mT(Index2, Index) > TMax Then TMax = mT(Index2, Index)
                If mT(Index2, Index) < TMin Then TMin = mT(Index2, Index)
            Next
            del2 = TMax - TMin
        Loop
        If Index > mNx Then Index = mNx
        cond = 0
        For Index2 = 1 To Index - 1
            cond = cond + mDeltaX(Index2)
        Next
        ' cond is the position of node Index-1. For example, with a threshold of 45/e ≈ 16.55,
        ' swings of 20 and 14 at nodes 3 and 4, and dx = 0.01, the depth is 0.03 + 0.01*0.575 =
        ' 0.03575.
        mDelta = cond + mDeltaX(Index) * (conv / Math.Exp(1) - del1) / (del2 - del1)
        ' Specific heat c such that sqrt(λ*τ/(π*ρ*c)) equals mDelta, with τ being one day in
        ' seconds.
        mCpDelta = Lambda * tautot / (Math.PI * rho * mDelta * mDelta)

    End Sub

    Public ReadOnly Property Ce() As Double
        Get
            Ce = mCe
        End Get
    End Property
    Public ReadOnly Property Ci() As Double
        Get
            Ci = mCi
        End Get
    End Property
    ''' <summary>
    ''' imposta reads mhe, so a new value affects only later calcola calls.
    ''' </summary>
    Public Property he() As Double
        Get
            he = mhe
        End Get
        Set(ByVal vNewValue As Double)
            mhe = vNewValue
        End Set
    End Property
    Public ReadOnly Property delta() As Double
        Get
            delta = mDelta
        End Get
    End Property
    Public ReadOnly Property CpDelta() As Double
        Get
            CpDelta = mCpDelta
        End Get
    End Property
    Public ReadOnly Property Niter() As Integer
        Get
            Niter = mNiter
        End Get

    End Property
    ''' <summary>
    ''' Default indexer: obj(i) returns the Te-side flux at step i. Valid only after calcola.
    ''' </summary>
    Default Public ReadOnly Property PhiE(ByVal Index As Integer) As Double
        Get
            PhiE = mPhiE(Index)
        End Get
    End Property
    Public ReadOnly Property PhiI(ByVal Index As Integer) As Double
        Get
            PhiI = mPhiI(Index)
        End Get
    End Property
    Public ReadOnly Property PhiS(ByVal Index As Integer) As Double
        Get
            PhiS = mPhiS(Index)
        End Get
    End Property
    Public ReadOnly Property Ts(ByVal Index As Integer) As Double
        Get
            Ts = mTs(Index)
        End Get
    End Property
    Public ReadOnly Property flusso(ByVal indT As Integer, ByVal indX As Integer) As Double
        Get
            flusso = mFlusso(indT, indX)
        End Get
    End Property
    Public ReadOnly Property DeltaX(ByVal Index As Integer) As Double
        Get
            DeltaX = mDeltaX(Index)
        End Get
    End Property
    Public ReadOnly Property DeltaT() As Double
        Get
            DeltaT = mDeltaT
        End Get
    End Property
    Public ReadOnly Property Yie() As Double
        Get
            Yie = mYie
        End Get
    End Property
    Public ReadOnly Property Yee() As Double
        Get
            Yee = mYee
        End Get
    End Property
    Public ReadOnly Property Yii() As Double
        Get
            Yii = mYii
        End Get
    End Property
    Public ReadOnly Property fa() As Double
        Get
            fa = mFa
        End Get
    End Property
    Public ReadOnly Property phi() As Double
        Get
            phi = mPhi
        End Get
    End Property
    Public ReadOnly Property phiT() As Double
        Get
            phiT = mPhiT
        End Get
    End Property
    Public ReadOnly Property phiPhi() As Double
        Get
            phiPhi = mPhiPhi
        End Get
    End Property
    Public ReadOnly Property T(ByVal Index1 As Integer, ByVal Index2 As Integer) As Double
        Get
            T = mT(Index1, Index2)
        End Get
    End Property
    Public ReadOnly Property Te(ByVal Index As Integer) As Double
        Get
            Te = mTe(Index)
        End Get
    End Property
    Public ReadOnly Property Ti(ByVal Index As Integer) As Double
        Get
            Ti = mTi(Index)
        End Get
    End Property
    ''' <summary>
    ''' Node 0 and node mNx temperatures at a given step.
    ''' </summary>
    Public ReadOnly Property Tse(ByVal Index As Integer) As Double
        Get
            Tse = mT(Index, 0)
        End Get
    End Property
    Public ReadOnly Property Tsi(ByVal Index As Integer) As Double
        Get
            Tsi = mT(Index, mNx)
        End Get
    End Property
    Public ReadOnly Property Nx() As Integer
        Get
            Nx = mNx
        End Get
    End Property
    Public ReadOnly Property Nt() As Integer
        Get
            Nt = mNt
        End Get
    End Property
    Public ReadOnly Property Qe() As Double
        Get
            Qe = mQe
        End Get
    End Property
    Public ReadOnly Property Qi() As Double
        Get
            Qi = mQi
        End Get
    End Property
    ''' <summary>
    ''' Writes one row per time step: first all node temperatures, then all element fluxes.
    ''' </summary>
    Public Sub scriviRis()
        Dim Index, Index2 As Integer
        ' Output goes to a fixed text file under the user's Documents folder using file number 1,
        ' which must not be open elsewhere.
        FileOpen(1, My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Software ANIT\PAN5\ris.txt", OpenMode.Output)
        PrintLine(1, "Temperatura")
        For Index = 0 To mNt
            For Index2 = 0 To mNx
                Print(1, Format(mT(Index, Index2), "0.00") + "                       ")
            Next
            PrintLine(1, "")
        Next
        PrintLine(1, "")
        PrintLine(1, "Flusso")
        For Index = 0 To mNt
            For Index2 = 1 To mNx
                Print(1, Format(mFlusso(Index, Index2), "0.00") + "                             ")
            Next
            PrintLine(1, "")
        Next
        FileClose(1)
    End Sub


End Class
