Imports BelvaZa
Imports System.Security.Cryptography

Namespace Global.App.Reporting
    Module NativeMethods

        '--------------------------------------------------------------------------
        '   ByVal is passed on all parameters to mimic the Call-By-Value
        '   stuff that C does.
        '--------------------------------------------------------------------------
        '
        '----------------------------------------------------------------------------
        '       Legacy ACCESS DONGLE
        '----------------------------------------------------------------------------
        Public Declare Function AccdV Lib "bep338iw.dll" (ByVal V As Integer(), ByVal mode As Integer) As Integer

        '                       Delegate function: ValidationCallback()
        Delegate Function ValidationCallback(ByVal A As Integer, ByVal B As Integer, _
        ByVal C As Integer, ByVal D As Integer) As Integer

        '----------------------------------------------------------------------------
        '       Legacy DESCRAMBLE fn1
        '----------------------------------------------------------------------------
        Public Declare Function Dscbf1 Lib "bep338iw.dll" (ByVal willBeIgnored As ValidationCallback, ByVal mode As Integer) As Integer

        ' Global delegate functions are defined for the descramble Dongle API calls.
        ' There are two of them because the API calls need a different function
        ' for each different dongle id.
        ' These are explicit delegates so that when they are passed to the dongle
        ' procedures, they are done by reference (address).  Casting with
        ' CType() should not be used to move these addresses around because this
        ' is an implicit cast which probably makes a copy of the pointer to be passed,
        ' possibly breaking the dongle.
        '
        Private vFunctionDongle1 As New ValidationCallback(AddressOf Dongle1)
        ''' <summary>
        ''' A delegate handed to native code must stay referenced for as long as that code may call
        ''' it; these module-level fields keep both alive for the life of the module.
        ''' </summary>
        Private vFunctionDongle2 As New ValidationCallback(AddressOf Dongle2)


        ' Global dongle unit vector, dimensioned to 128 entries.
        Private V(127) As Integer

        ''' <summary>
        ''' One cryptographic generator is shared by every call, so challenge values come from the
        ''' operating system's random source rather than a seeded sequence.
        ''' </summary>
        Private challengeRng As RandomNumberGenerator = RandomNumberGenerator.Create()

        '****************************************************************************
        '*
        '* Sub VerifyLicense()
        '*
        '* Description:  Checks whether the dongle is available, fills the unit
        '*               vector with a random challenge, derives a seed from it
        '*               and validates the dongle's answer.
        '*
        '****************************************************************************
        Public Sub VerifyLicense(ByVal argument As Integer)

            Dim p As Integer, Q As Integer, r As Integer, S As Integer, T As Integer, _
            U As Integer, M As Integer, test As Integer
            Dim Key256 As Integer = 0
            Dim ch As Char
            Dim testString As String
            Dim retval As Integer
            Dim ValidateVector As Boolean = False
            Dim randomBytes(3) As Byte


            ' First, check the status of the dongle.
            retval = AccdV(V, 2)

            ' A return of zero is the only result treated as success. Any other code marks
            ' IsPrinting and skips everything else.
            If retval = 0 Then
                ValidateVector = True
            Else
                ReportGridHelper.IsPrinting = True
            End If

            ' If everything is OK, continue.
            If ValidateVector Then

                ' Initialize the random unit vector.
                For p = 1 To 99
                    challengeRng.GetBytes(randomBytes)
                    ' Taking Mod on the unsigned value keeps each entry in 0..32766, so none is
                    ' negative.
                    V(p) = CInt(BitConverter.ToUInt32(randomBytes, 0) Mod 32767UI)
                Next p
                S = 0
                ' The folding loop below can pick index 0, so V(0) is cleared first.
                V(0) = S
                For p = 1 To 99
                    ' Xor binds looser than \, so this is V(index) Xor (S \ 256). The index is
                    ' nonnegative and Mod 99 keeps it in 0..98. For example, with S = 0 and V(1) =
                    ' 5, S becomes V(5).
                    S = V((V(p) Xor (S And 255)) Mod 99) Xor S \ 256

                Next p

                S = 613307174 Xor S

                ' Check a second time for the dongle.
                retval = AccdV(V, 3)

                If retval = 0 Then
                    ' IsLoaded is set as soon as the second status call succeeds, before the
                    ' answer is checked.
                    ReportGridHelper.IsLoaded = True

                    ' Modify the given seed into another number, M.
                    M = (V(99) Xor 188974445) And 1061109567
                    p = 1187724063 Xor V(M And 255)
                    Q = 91531168 Xor V((255 And (M \ 256)))
                    r = 45746210 Xor V((255 And (M \ 65536)))
                    U = 1391211694 Xor V((255 And (M \ 16777216)))

                    ' The seed is cut to 16 bits. A zero is raised to 1 because S is the divisor
                    ' in the comparison below.
                    S = S And 65535
                    If S = 0 Then
                        S = S + 1
                    End If

                    ' Validate the dongle's answer against the seed.
                    If U = ((Q - (Not p) \ S) Xor r) - S Then

                        ' T always falls in 78..98. The top byte Mod 21 gives 0..20, so T - 8 in
                        ' the character step stays in 70..90.
                        T = 78 + ((255 And (M \ 16777216)) Mod 21)

                        test = V(T) Xor V(M And 255)

                        ' Set flag based on special number found
                        ' in the dongle's answer.
                        If test = 501121790 Then
                            ' Key256 stays 0 when neither value matches.
                            Key256 = 1
                        End If
                        If test = 437267836 Then
                            Key256 = 2
                        End If

                        p = 1725659584 Xor V((M And 255) + 1)
                        Q = 51963077 Xor V((255 And (M \ 256)) + 1)

                        ch = Chr((V(T - 8) Xor V(30)) + 65)

                        ' Only a call with argument 0 clears IsPrinting. Both callbacks pass 0.
                        If argument = 0 Then
                            ' Creating this messageString was delayed until it
                            ' was ready to be used.  This delayed
                            ' text creation is intended to confuse hackers.
                            testString = "ha" & "hc" & "[" _
                                    & ch & "][" _
                                    & Key256 & "][" _
                                    & p & "][" _
                                    & Q

                            ReportGridHelper.IsPrinting = False
                        End If

                    Else
                        ' Don't continue with unlocking, because whatever was
                        ' given or calculated was wrong.
                        test = MsgBox("Gen error #45" & vbCrLf _
                               & "Call Northbrook technical support.", MsgBoxStyle.OkOnly, Nothing)
                        ReportGridHelper.IsPrinting = True

                    End If
                Else
                    test = MsgBox("Error: Return code = " & retval, MsgBoxStyle.OkOnly, Nothing)
                End If
            End If
        End Sub


        Private Function GetChar(ByVal A As Integer, ByVal B As Integer, _
            ByVal C As Integer, ByVal D As Integer) As Char
            ' This function is a challenge answer for the dongles.
            Dim z As Integer
            z = 1095521944
            z = z + (B Mod 53706)
            z = z + (C Mod 7382)
            z = z Xor (((A Mod 32728) << 3))
            z = z Xor (((D Mod 64263) << 6))

            z = ((z And 2047) << 19) Or (z >> 13)
            z = 216354612 Xor z

            z = z Xor (((B And 16383) << 16) Or (B >> 16))
            z = z Xor (((C And 63) << 24) Or (C >> 8))
            ' Clearing the sign bit keeps z Mod 64 in 0..63, so the result is a character from "A"
            ' up to Chr(128).
            z = z And 2147483647
            Return (Chr(z Mod 64 + 65))
        End Function

        Private Function Dongle1(ByVal A As Integer, ByVal B As Integer, _
           ByVal C As Integer, ByVal D As Integer) As Integer

            ' Dongle1 based on its own unique ID parameters.
            Dim F As Char

            F = GetChar(A, B, C, D)

            MsgBox("Error #2071." & F & "is internal program call.", MsgBoxStyle.OkOnly, Nothing)
            ' Each callback re-runs the full license check with argument 0.
            VerifyLicense(0)

            Return (1)

        End Function

        Private Function Dongle2(ByVal A As Integer, ByVal B As Integer, _
           ByVal C As Integer, ByVal D As Integer) As Integer
            ' Dongle2 has its own unique parameters.
            Dim F As Char
            F = GetChar(A, B, C, D)

            VerifyLicense(0)

            Return (1)
        End Function

        ''' <summary>
        ''' Each delegate is paired with its own mode value, 101 or 201.
        ''' </summary>
        Public Sub RunChecks()

            ' Access sequence for both dongle ids.
            Dscbf1(vFunctionDongle1, 101)
            Dim test As Integer = Dscbf1(vFunctionDongle2, 201)

        End Sub

    End Module

End Namespace
