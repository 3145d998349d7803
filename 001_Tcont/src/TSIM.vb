''' <summary>
''' Simulates a controller of 32 dispensers so commands can be answered without a serial port. The
''' letter at position 0 chooses the handling. For A, B, E, F and H, positions 2-3 hold a 1-based
''' two-digit dispenser number that picks the OSIM to forward to, and that unit's OUTPUT becomes
''' this object's OUTPUT. C goes to all 32 units. Any other letter is refused. Both C and refused
''' commands reply with N, the character at position 1, the letter, and then 1 or 0.
''' </summary>
Public Class TSIM
    Public VERZIO As Short
    Public INPUT As String
    Public OUTPUT As String

    Public AOSIM(31) As OSIM

    Public Default Property PAOSIM(ByVal IDX As Integer) As OSIM
        Get
            PAOSIM = AOSIM(IDX)
        End Get
        Set(ByVal value As OSIM)
            AOSIM(IDX) = value
        End Set
    End Property


    Public Function ACCEPTCOMMAND(ByVal LCTEXT As String) As String
        Dim i As Short
        Dim LCTMP As String
        Dim LNTMP As Short


        Select Case (LCTEXT.Chars(0))

            Case "A", "B", "F", "H"
                LCTMP = LCTEXT.Substring(2, 2)
                ' For "A105" the digits "05" give index 4. A value of 00, one above 32, or a
                ' non-digit pair throws.
                LNTMP = CInt(LCTMP)

                Me.AOSIM(LNTMP - 1).ACCEPTCOMMAND(LCTEXT)

                LCTMP = AOSIM(LNTMP - 1).OUTPUT
                Me.OUTPUT = LCTMP

            Case "C"
                For i = 0 To 31

                    AOSIM(i).ACCEPTCOMMAND(LCTEXT)
                Next
                LCTMP = "N" + LCTEXT.Chars(1) + LCTEXT.Chars(0) + "1"
                Me.OUTPUT = LCTMP
                Return LCTMP

            Case "E"
                LCTMP = LCTEXT.Substring(2, 2)
                LNTMP = CInt(LCTMP)

                Me.AOSIM(LNTMP - 1).ACCEPTCOMMAND(LCTEXT)

                LCTMP = AOSIM(LNTMP - 1).OUTPUT
                Me.OUTPUT = LCTMP
            Case Else
                LCTMP = "N" + LCTEXT.Chars(1) + LCTEXT.Chars(0) + "0"
                Me.OUTPUT = LCTMP
                Return LCTMP

        End Select

        Return LCTMP
    End Function


    Public Sub New(ByVal VERSIUNE As Short)

        Me.VERZIO = VERSIUNE
        Dim LNCNT As Short
        For LNCNT = 0 To 31
            If LNCNT < 9 Then
                Me.AOSIM(LNCNT) = New OSIM(VERSIUNE, "0" + CStr(LNCNT + 1).Trim)
            Else
                Me.AOSIM(LNCNT) = New OSIM(VERSIUNE, CStr(LNCNT + 1).Trim)
            End If
        Next

    End Sub

End Class
