''' <summary>
''' Simulates one fuel dispenser with six nozzles as a state machine held in STAGE, which the code
''' moves between the letters A, B, C, D and E. A host passes command strings to ACCEPTCOMMAND. That
''' method checks the current STAGE, changes the state or the stored prices, and leaves its reply in
''' OUTPUT. On the other side, SETPROD assigns product codes, TANKOLAS adds fuelled quantity on a
''' nozzle and STOPTANK ends fuelling. Prices sent by a C command reach the nozzles only through the
''' codes in PISTPROD, so SETPROD must run first for them to land; VERZIO selects between two
''' fixed-width number formats for CANT, TOTPAY and prices.
''' </summary>
Public Class OSIM
    Public VERZIO As Int16          'implementacio verzio 1-normal, 2-Super 1000
    Public ID As String             'kombinat indexe az adatbazisbol
    Public PISTPROD(5) As String    'piztoly termekkodjai
    Public STAGE As String          'kombinat allapota
    Public PISTPRET(5) As String    'piztoly handle -> termek aru fogadaskor beirodik
    Public CANT As String           'cant / tankolási mennyiség
    Public TOTPAY As String         'total pay / fizetendő összeg
    ''' <summary>
    ''' Zero means no nozzle is active; TANKOLAS sets it to 1 through 6, and an F reset clears it
    ''' back to zero.
    ''' </summary>
    Public APIST As Int16           'aktív pisztoly
    Public CMD As String            'fogadott parancs
    ''' <summary>
    ''' Holds the address that moved the dispenser to E, or "0" when none is stored; deactivation
    ''' and reset are accepted only from this address.
    ''' </summary>
    Public KID As String            'kombinat cimkod
    Public PRODCOD As String        'termek kod 
    Public INPUT As String          'vett lekerdezes
    Public OUTPUT As String         'valasz a lekerdezesre

    ''' <summary>
    ''' Dispatches on the first character and reads the second as the address echoed in every reply,
    ''' so LCTEXT needs at least two characters, and five for an E command. Replies are "N", the
    ''' address, the command letter, then 1 if accepted or 0 if refused. Only a C command of wrong
    ''' length returns "NAK". An unknown letter leaves OUTPUT holding its previous value and returns
    ''' "OK".
    ''' </summary>
    Public Function ACCEPTCOMMAND(ByVal LCTEXT As String) As String

        Dim LIACTSTAGE As Char      'ebben taroljuk a kombinat allapotat

        INPUT = LCTEXT

        Select Case LCTEXT(0)

            Case "A"    'Call, begin

                INPUT = LCTEXT
                ' From B this moves to A; from C or D it jumps straight to E and stores the caller
                ' as KID; any other stage is refused.
                LIACTSTAGE = STAGE
                Select Case LIACTSTAGE

                    Case "B"

                        STAGE = "A"
                        KID = "0"
                        OUTPUT = "N" & LCTEXT(1) & "A1"

                    Case "C", "D"

                        STAGE = "E"             'KID cimek megjegyzese
                        KID = LCTEXT(1)
                        OUTPUT = "N" & LCTEXT(1) & "A1"

                    Case Else

                        OUTPUT = "N" & LCTEXT(1) & "A0"

                End Select

            Case "B"   'Product name request

                INPUT = LCTEXT
                LIACTSTAGE = STAGE
                Select Case LIACTSTAGE

                    ' A call made in A is undone here, since both A and B return to B and clear
                    ' the stored address and product.
                    Case "A", "B"

                        STAGE = "B"         'ha A vagy B allapotban van csak valtunk B-re
                        KID = "0"
                        PRODCOD = "00"
                        OUTPUT = "N" & LCTEXT(1) & "B1"

                    Case "C", "D", "E"

                        OUTPUT = "N" & LCTEXT(1) & "B0"

                    Case Else

                        OUTPUT = "N" & LCTEXT(1) & "B0"

                End Select


            Case "C"   'Setup production

                Dim PPRET() As String       'kuldott arak
                Dim CLIDX As Int16          'ciklusvaltozo
                Dim CLIDX2 As Int16

                INPUT = LCTEXT
                'hibajelzés ha nem megfelelő hosszúságú a parancs
                If VERZIO = 1 Then
                    ' Version 1 needs exactly 2 + 10 × 4 = 42 trimmed characters, two header
                    ' characters and ten prices; version 2 needs at least 2 + 10 × 5 = 52.
                    If LCTEXT.Trim.Length <> 42 Then
                        OUTPUT = "N" & LCTEXT(1) & "C0"
                        Return "NAK"
                    End If
                Else
                    If LCTEXT.Trim.Length < 52 Then
                        OUTPUT = "N" & LCTEXT(1) & "C0"
                        Return "NAK"
                    End If
                End If

                Select Case STAGE

                    Case "B"     'csak ebben az allapotban fogadhatjuk az arakat

                        ReDim PPRET(0 To 9)
                        For CLIDX = 0 To 9
                            If VERZIO = 1 Then
                                ' Slot i starts at 2 + width × i, so in version 1 the third price
                                ' (i = 2) is the four characters from index 10.
                                PPRET(CLIDX) = LCTEXT.Substring(2 + 4 * CLIDX, 4)    'substring a string d-tol hanyadik karakter tol hany karak
                            Else
                                PPRET(CLIDX) = LCTEXT.Substring(2 + 5 * CLIDX, 5)
                            End If
                        Next

                        ' Each nozzle takes the price at the position given by its product code:
                        ' "01" to "09" pick PPRET(0) to PPRET(8) and "10" picks PPRET(9). For
                        ' example, PISTPROD(2) = "03" gets PPRET(2). Any other code, "00"
                        ' included, keeps the nozzle's earlier price.
                        For CLIDX = 0 To 5
                            For CLIDX2 = 1 To 9
                                If PISTPROD(CLIDX) = "0" & CLIDX2.ToString.Trim Then
                                    PISTPRET(CLIDX) = PPRET(CLIDX2 - 1)
                                    Exit For
                                ElseIf PISTPROD(CLIDX) = "10" Then
                                    PISTPRET(CLIDX) = PPRET(9)
                                End If
                            Next
                        Next

                        OUTPUT = "N" & LCTEXT(1) & "C1"

                    Case Else

                        OUTPUT = "N" & LCTEXT(1) & "C0"

                End Select


            Case "E"   'Authorization, activate 

                INPUT = LCTEXT

                LIACTSTAGE = STAGE

                ' Character 4 chooses activation ("1") or deactivation ("0"); any other value
                ' changes neither STAGE nor OUTPUT.
                If LCTEXT(4) = "1" Then '1: Authorized - éppen kombinát fizet                    

                    Select Case LIACTSTAGE

                        Case "D"

                            STAGE = "E"
                            KID = LCTEXT(1)       'KID cimek megjegyzese
                            OUTPUT = "N" & LCTEXT(1) & "E1"

                        Case "E"

                            ' Only the address that activated the dispenser gets a positive reply
                            ' here, and the stage stays E either way.
                            If KID <> LCTEXT(1) Then
                                OUTPUT = "N" & LCTEXT(1) & "E0"
                            Else
                                OUTPUT = "N" & LCTEXT(1) & "E1"
                            End If

                        Case Else

                            OUTPUT = "N" & LCTEXT(1) & "E0"

                    End Select

                End If

                If LCTEXT(4) = "0" Then '0: Inactivated

                    ' Deactivation is accepted only from E and from the same address, and it
                    ' returns the dispenser to D.
                    If LIACTSTAGE = "E" Then
                        If KID = LCTEXT(1) Then
                            STAGE = "D"
                            KID = "0"
                            OUTPUT = "N" & LCTEXT(1) & "E1"
                        Else
                            OUTPUT = "N" & LCTEXT(1) & "E0"
                        End If
                    Else
                        OUTPUT = "N" & LCTEXT(1) & "E0"
                    End If

                End If


            Case "F"   'Reset

                INPUT = LCTEXT

                LIACTSTAGE = STAGE
                ' Reset is accepted only in E and only from the address in KID. It zeroes the
                ' amounts at the current version's width and returns to B with no nozzle active.
                If LIACTSTAGE = "E" Then
                    If KID = LCTEXT(1) Then
                        If VERZIO = 1 Then
                            CANT = "000000"
                            TOTPAY = "000000"
                        Else
                            CANT = "0000000"
                            TOTPAY = "0000000"
                        End If
                        STAGE = "B"         'reset kombinat
                        KID = "0"
                        APIST = 0
                        PRODCOD = "00"
                        OUTPUT = "N" & LCTEXT(1) & "F1"
                    Else
                        OUTPUT = "N" & LCTEXT(1) & "F0"
                    End If
                Else
                    OUTPUT = "N" & LCTEXT(1) & "F0"
                End If


            Case "H"   'Check stage

                INPUT = LCTEXT
                ' The fields are concatenated without separators, so the reply layout depends on
                ' the widths of ID, CANT and TOTPAY, which differ by version.
                OUTPUT = "Z" & LCTEXT(1) & ID & STAGE & KID & PRODCOD & CANT & TOTPAY & APIST.ToString.Trim

        End Select

        Return "OK"
    End Function

    ''' <summary>
    ''' Adds LDCANT to the quantity already in CANT on nozzle 1 to 6 and rewrites CANT and TOTPAY,
    ''' so repeated calls accumulate. The checks run in this order: nozzle range (3), a different
    ''' nozzle while in C (5), stage not B or C (2), no product or zero price (1), another nozzle
    ''' active (3), stored quantity over 150 (4). Only a full pass sets STAGE to C and returns 0.
    ''' </summary>
    Public Function TANKOLAS(ByVal PISZTOLY As Int16, ByVal LDCANT As Double) As Int32

        '0: ok
        '1: nincs ar beallitva
        '2: a kombinat nem B vagy C allapotban van
        '3: kombinat nem ok, epp tankol egy pisztoly mast
        '5: tankolásra késszé tesszük a kombinátot, de app nem hagyott tankolásra, hanem másik pisztolyt választott

        Dim LC_I As Int32      'eredmeny a logikai osszehasonlitas
        Dim LDVARC As Double   'helyettesito valtozo

        If PISZTOLY < 1 Or PISZTOLY > 6 Then
            Return 3
        End If

        If STAGE = "C" And APIST <> PISZTOLY Then
            Return 5
        End If

        If STAGE = "B" Or STAGE = "C" Then 'Csak ha B vagy C allapotban volt a kombinat

            ' PRODCOD is overwritten before the price test, so it holds this nozzle's code even
            ' when 1 is returned.
            PRODCOD = PISTPROD(PISZTOLY - 1)

            ' Only the first four price characters are tested: the whole price in version 1, all
            ' but the last digit in version 2.
            If PRODCOD = "00" Or PISTPRET(PISZTOLY - 1).Substring(0, 4) = "0000" Then
                Return 1
            Else

                If APIST <> PISZTOLY And APIST <> 0 Then
                    Return 3
                End If

                'aktív pisztoly váltás velünk
                APIST = PISZTOLY

                'Üzenet kiértékelés
                Dim SCANT, SDENS As Double      'mennyiség, metertsuruseg
                Dim LIQUANT, TEMP1 As Int32     'változók a szovegbe iráshoz
                Dim LIAR1 As Int16
                Dim LIAR2 As Int16
                Dim LSSCANT As String
                Dim LSSDENS As String
                If VERZIO = 1 Then

                    ' Version 1: CANT has two implied decimals and the price three, as the till
                    ' sends it, e.g. "001234" is 12.34 and "5490" is 5.49.
                    SCANT = CInt(CANT) / 100
                    SDENS = Convert.ToInt16(PISTPRET(PISZTOLY - 1)) / 1000

                Else

                    'ennyiszer osztok 10-el, hogy egeszszé valjon a termekar
                    LIAR1 = 6 - Convert.ToInt16(CANT.Substring(0, 1))
                    ' In version 2 the first digit counts the integer digits among the ones that
                    ' follow, so the divisor is 10 to the remaining places. For example, CANT
                    ' "3012345" gives 12345 / 10^3 = 12.345, and price "15490" gives 5490 / 10^3 =
                    ' 5.49.
                    LIAR2 = 4 - Convert.ToInt16(PISTPRET(PISZTOLY - 1).Substring(0, 1))
                    LSSCANT = CANT.Substring(1, 6)
                    LSSDENS = PISTPRET(PISZTOLY - 1).Substring(1, 4)
                    SCANT = Convert.ToInt64(LSSCANT) / (10 ^ LIAR1)
                    If LIAR2 < 4 Then
                        SDENS = Convert.ToInt64(LSSDENS.Substring(0, 4)) / 10 ^ (LIAR2)
                    Else
                        SDENS = Convert.ToInt64(LSSDENS.Substring(0, 4)) / 10 ^ (4)
                    End If

                End If

                'ha termékből nem kér lett volna le más mennyiséget mint 150 (kg, liter)
                Dim LISELCONT As Int16
                Dim LIAGRCONT As Int16
                ' The 150 limit is checked on the stored quantity before LDCANT is added, and
                ' APIST has already been switched to this nozzle.
                If SCANT > 150 Then
                    Return 4
                Else
                    LDVARC = SCANT + LDCANT
                End If

                ' PRICE is the whole accumulated quantity times the unit price, so TOTPAY always
                ' reflects the running total.
                Dim PRICE As Double = LDVARC * SDENS

                'Üzenet formátum beállítása
                If VERZIO = 1 Then

                    'változók előállítása
                    TEMP1 = Math.Truncate(CDec(PRICE) * 100)
                    ' Version 1 stores both values in truncated hundredths, zero-padded on the
                    ' left to six digits; a longer number is kept whole. For example, 12.34 at
                    ' 5.49 gives PRICE 67.7466, so CANT is "001234" and TOTPAY is "006774".
                    LIQUANT = Math.Truncate(CDec(LDVARC) * 100)

                    'mennyiség formátumra hozása
                    Dim TSTR1 As String = LIQUANT.ToString.Trim
                    Dim TMBYTES As Int16                'bájtok számát tárolja
                    TMBYTES = TSTR1.Length

                    For LILP1 As Int16 = 1 To 6 - TMBYTES
                        TSTR1 = "0" & TSTR1
                    Next

                    'beírási formátum az összegre
                    Dim TSTR2 As String = TEMP1.ToString.Trim
                    TMBYTES = TSTR2.Length

                    For LILP2 As Int16 = 1 To 6 - TMBYTES
                        TSTR2 = "0" & TSTR2
                    Next

                    CANT = TSTR1
                    TOTPAY = TSTR2

                Else

                    'változók előállítása
                    Dim LILP3 As Int16
                    Dim LILP4 As Int16
                    ' Version 2 writes the digit count of the integer part, then the integer part,
                    ' then the fraction truncated to fill the rest of six digits, which is the
                    ' layout parsed above. For example, 12.345 gives 2, 12 and 3450, so CANT is
                    ' "2123450"; a total of 0 gives "1000000".
                    LIQUANT = Math.Truncate(LDVARC)  
                    LISELCONT = LIQUANT.ToString.Trim.Length
                    LSSCANT = LIQUANT.ToString.Trim
                    LIAGRCONT = (6 - LISELCONT)
                    LC_I = Math.Truncate((CDec(LDVARC) - LIQUANT) * CDec(10 ^ (LIAGRCONT)))
                    LSSDENS = LC_I.ToString.Trim
                    LIAR1 = LSSDENS.Trim.Length
                    ' Left-pads the fraction to exactly LIAGRCONT digits, so 12.05 with four
                    ' decimals turns 500 into "0500".
                    For LILP3 = LIAR1 + 1 To LIAGRCONT
                        LSSDENS = "0" & LSSDENS
                    Next
                    CANT = LISELCONT.ToString.Trim & LSSCANT & LSSDENS
                    ' TOTPAY uses the same layout, so a PRICE of 67.77405 becomes count 2, integer
                    ' 67 and fraction 7740, giving "2677740".
                    TEMP1 = Math.Truncate(PRICE)
                    LISELCONT = TEMP1.ToString.Trim.Length
                    LSSCANT = TEMP1.ToString.Trim
                    LIAGRCONT = (6 - LISELCONT)
                    LC_I = Math.Truncate((CDec(PRICE) - TEMP1) * CDec(10 ^ (LIAGRCONT)))
                    LSSDENS = LC_I.ToString.Trim
                    LIAR1 = LSSDENS.Trim.Length
                    For LILP4 = LIAR1 + 1 To LIAGRCONT
                        LSSDENS = "0" & LSSDENS
                    Next
                    TOTPAY = LISELCONT.ToString.Trim & LSSCANT & LSSDENS

                End If

                STAGE = "C"

            End If

        Else
            Return 2
        End If

        Return 0
    End Function

    ''' <summary>
    ''' Moves C to D, which later allows an A call or an E activation; in any other stage nothing
    ''' changes, and 0 is always returned.
    ''' </summary>
    Public Function STOPTANK() As Int16

        '0: OK

        If STAGE = "C" Then
            STAGE = "D"
        End If

        Return 0
    End Function

    Public Function SETPROD(ByVal SPROD1 As String, ByVal SPROD2 As String, ByVal SPROD3 As String, ByVal SPROD4 As String, ByVal SPROD5 As String, ByVal SPROD6 As String) As Int16

        '0: OK
        '1: hibas string hossz

        If SPROD1.Length <> 2 Or SPROD2.Length <> 2 Or SPROD3.Length <> 2 Or SPROD4.Length <> 2 Or SPROD5.Length <> 2 Or SPROD6.Length <> 2 Then
            Return 1
        End If

        PISTPROD(0) = SPROD1
        PISTPROD(1) = SPROD2
        PISTPROD(2) = SPROD3
        PISTPROD(3) = SPROD4
        PISTPROD(4) = SPROD5
        PISTPROD(5) = SPROD6

        Return 0
    End Function


    ''' <summary>
    ''' Starts in B with no address, product or active nozzle. Version 1 gets six-digit amounts and
    ''' four-digit prices; any other version value gets seven-digit amounts and five-digit prices,
    ''' matching how ACCEPTCOMMAND and TANKOLAS parse them.
    ''' </summary>
    Sub New(ByVal VERSIUNE As Int16, ByVal IDINDEX As String)

        VERZIO = VERSIUNE
        ID = IDINDEX
        KID = "0"
        STAGE = "B"
        PRODCOD = "00"
        APIST = 0

        If VERSIUNE = 1 Then

            CANT = "000000"
            TOTPAY = "000000"

            Dim IX As Int16
            For IX = 0 To 5
                PISTPROD(IX) = "00"
                PISTPRET(IX) = "0000"
            Next

        Else

            CANT = "0000000"
            TOTPAY = "0000000"

            Dim IX As Int16
            For IX = 0 To 5
                PISTPROD(IX) = "00"
                PISTPRET(IX) = "00000"
            Next

        End If

    End Sub

End Class
