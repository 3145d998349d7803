''' <summary>
''' Drives a dispenser controller over a serial line, or through a TSIM when simulate is set. The
''' public command methods build a string from a letter, the cashier id and a dispenser id, and pass
''' it to Texecute. Texecute frames the command with STX, a checksum and ETX, writes it, waits,
''' reads the reply, and parses it into NV or ZV. It returns ACK, NAK, ERR or TIMEOUT. TGetStage
''' first consumes status frames already waiting on the port, and sends H only if none of them
''' matches. FLAGV, raspuns and rwstate keep the last reply's kind, its raw text and the step
''' reached.
''' </summary>
Public Class Tfunc
    ''' <summary>
    ''' Parsed Z reply, a dispenser status; Cmd holds "Z" while these fields are current and "0"
    ''' after an N reply or before a real send.
    ''' </summary>
    Structure Z_vallasz
        Public Cmd As Char
        Public Kasszaid As Char
        Public Oszlop As String
        Public Allapotkod As Char
        Public Foglalokassza As Char
        Public Termekkod As String
        Public Mennyiseg As Double
        Public Osszeg As Double
        Public Pisztoly As Char
    End Structure


    ''' <summary>
    ''' Parsed N reply: the echoed cashier, the command letter being answered and Elfogadas, where
    ''' "1" counts as accepted.
    ''' </summary>
    Structure N_vallasz
        Public Cmd As Char
        Public Kasszaid As Char
        Public KasszaCMD As Char
        Public Elfogadas As Char
    End Structure

    ''' <summary>
    ''' Chooses the Z reply layout: 1 means fixed two decimals, any other value means each amount is
    ''' preceded by its own decimal-position digit.
    ''' </summary>
    Public tverzio As Short = 2
    Public tport As System.IO.Ports.SerialPort
    Public simulate As Boolean
    ''' <summary>
    ''' Raw text of the last reply, including the leading STX.
    ''' </summary>
    Public raspuns As String = ""
    Public TCONTSIM As TSIM
    ''' <summary>
    ''' Name of the last step reached, left as is when a call returns early, so it shows where an
    ''' exchange stopped.
    ''' </summary>
    Public rwstate As String
    Public ZV As Z_vallasz
    Public NV As N_vallasz
    ''' <summary>
    ''' Reply type from position 1 of the last reply; reset to "0" before a real send, on port
    ''' errors and for unknown types.
    ''' </summary>
    Public FLAGV As Char

    ''' <summary>
    ''' Returns ACK for an accepting N reply or any Z, Y or X reply; NAK for an empty, short,
    ''' refusing or unknown reply; ERR or TIMEOUT when the port or the parse fails, closing the port
    ''' first.
    ''' </summary>
    Private Function Texecute(ByVal lctext As String) As String
        Dim tmp As String
        Dim ch As Char
        Dim CHECKSUM As String
    
        Dim outp(0) As Byte
        Dim inputb(0) As Byte
        Dim j As Integer = 0
        Dim i As Integer
        Dim resp As String
        Dim NRP As Integer
        resp = "NAK"

        ' Short timeouts by default; they are raised to 500 ms only when the port has to be opened
        ' here.
        tport.WriteTimeout = 100
        tport.ReadTimeout = 50

        If simulate = True Then
            TCONTSIM.ACCEPTCOMMAND(lctext)
            ' The reply is framed as the port's reply would be, with STX first.
            tmp = Chr(2) + TCONTSIM.OUTPUT
            tport.WriteTimeout = 100
            tport.ReadTimeout = 100
            resp = "ACK"

        Else 'simulat

            ' Clear the previous parse state so a failed exchange doesn't leave old N or Z data
            ' looking current.
            Me.NV.Cmd = "0"
            Me.ZV.Cmd = "0"
            FLAGV = "0"
            ' The sum starts at 2, the STX code, and adds each command character, ETX excluded.
            ' For "A105": 2+65+49+48+53 = 217, hex D9, so the frame is STX A105 D9 ETX.
            j = 2
            For i = 0 To lctext.Trim.Length - 1
                j = j + Microsoft.VisualBasic.Asc(lctext.Chars(i))
            Next

            i = j Mod 256

            ' Hex gives uppercase digits without padding, so a sum below 16 gets a leading zero,
            ' e.g. 10 becomes "0A".
            CHECKSUM = Microsoft.VisualBasic.Hex(i)
            If CHECKSUM.Length = 1 Then
                CHECKSUM = "0" + CHECKSUM
            End If

            tmp = Chr(2) + lctext + CHECKSUM + Chr(3)

            ' The port is closed at the end of every call, so it is normally reopened here.
            If tport.IsOpen = False Then

                Try
                    rwstate = "open port"
                    tport.WriteTimeout = 500
                    tport.ReadTimeout = 500

                    tport.Open()
                Catch ex As TimeoutException
                    Return "TIMEOUT"
                Catch e1 As Exception
                    Return "ERR"
                End Try
            End If
            'curatare buffer

            Try
                ' Read and drop bytes already waiting so an earlier or unsolicited frame isn't
                ' taken as this command's reply.
                NRP = 0
                NRP = tport.BytesToRead
                If NRP > 0 Then
                    For i = 0 To NRP - 1
                        inputb(0) = CByte(tport.ReadChar)
                    Next

                End If

            Catch ex As TimeoutException
                FLAGV = "0"

                tport.Close()
                Return "TIMEOUT"
            Catch e1 As Exception
                FLAGV = "0"
                tport.Close()
                Return "ERR"
            End Try


            Try

                NRP = 0
                rwstate = "before write port"
                ' Each character goes out as one byte holding its character code.
                For i = 0 To tmp.Length - 1
                    outp(0) = CByte(Microsoft.VisualBasic.Asc(tmp.Chars(i)))
                    tport.Write(outp, 0, 1)

                Next
                rwstate = "after write port"

            Catch ex As TimeoutException
                FLAGV = "0"
                tport.Close()
                Return "TIMEOUT"
            Catch e1 As Exception
                FLAGV = "0"
                tport.Close()
                Return "ERR"
            End Try

        End If 'simulat

        ' In simulate mode the reply is already in tmp, so there is no pause and the port is
        ' not read.
        If simulate = False Then
            ' The reply isn't read up to ETX; it is whatever has arrived after a fixed pause, 300
            ' ms for H and 700 ms otherwise. Bytes arriving later stay for the next call's drain
            ' or for TGetStage.
            If lctext.Chars(0) = "H" Then

                System.Threading.Thread.Sleep(300)
            Else

                System.Threading.Thread.Sleep(700)
            End If

            tmp = ""



            NRP = tport.BytesToRead
            For i = 0 To NRP - 1
                Try
                    rwstate = "before read raspuns "
                    inputb(0) = CByte(tport.ReadChar)
                Catch ex As TimeoutException
                    FLAGV = "0"
                    tport.Close()
                    Return "TIMEOUT"
                Catch e1 As Exception
                    FLAGV = "0"
                    tport.Close()
                    Return "ERR"
                End Try
                ch = Microsoft.VisualBasic.Chr(inputb(0))
                tmp = tmp + ch

            Next
        End If
        ' An empty reply gives NAK without touching NV or ZV.
        If tmp.Length > 0 Then
            rwstate = "after read raspuns"
            Me.raspuns = tmp


            ' Position 0 is STX, so two characters are needed to reach the type at position 1.
            If tmp.Length < 2 Then
                tport.Close()
                Return "NAK"
            Else

                Me.FLAGV = tmp.Chars(1)
                Try


                    ' Indexing past the end of a short reply throws inside this Try and gives ERR.
                    Select Case Me.FLAGV

                        Case "N"
                            rwstate = "before N RASPUNS"
                            Me.ZV.Cmd = "0"
                            Me.NV.Cmd = tmp.Chars(1)
                            Me.NV.Kasszaid = tmp.Chars(2)
                            Me.NV.KasszaCMD = tmp.Chars(3)
                            Me.NV.Elfogadas = tmp.Chars(4)
                            If Me.NV.Elfogadas = "1" Then
                                resp = "ACK"
                            Else
                                resp = "NAK"
                            End If
                            Exit Select


                        ' A Z reply carries the dispenser at 3-4, the status at 5, the reserving
                        ' cashier at 6 and the two-character product at 7-8. Amounts and the
                        ' nozzle follow from 9.
                        Case "Z"
                            rwstate = "before Z RASPUNS"
                            Me.NV.Cmd = "0"


                            Me.ZV.Cmd = tmp.Chars(1)
                            Me.ZV.Kasszaid = tmp.Chars(2)

                            Me.ZV.Oszlop = tmp.Substring(3, 2)
                            Me.ZV.Allapotkod = tmp.Chars(5)
                            Me.ZV.Foglalokassza = tmp.Chars(6)
                            Me.ZV.Termekkod = tmp.Substring(7, 2)
                            ' Version 1: six digits with two implied decimals, e.g. "001250" is
                            ' 12.5, and the nozzle is at 21.
                            If Me.tverzio = 1 Then

                                Me.ZV.Mennyiseg = CInt(tmp.Substring(9, 6)) / 100
                                Me.ZV.Osszeg = CInt(tmp.Substring(15, 6)) / 100
                                Me.ZV.Pisztoly = CChar(tmp.Substring(21, 1))
                            Else
                                ' Other versions: a digit before each six-digit field gives the
                                ' count of integer digits, so the value is the digits divided by
                                ' 10^(6-digit). Digit 3 with "012345" gives 12.345. The nozzle is
                                ' at 23.
                                Dim tpozitie As Integer
                                tpozitie = CInt(tmp.Substring(9, 1))
                                Me.ZV.Mennyiseg = CInt(tmp.Substring(10, 6)) / 10 ^ (6 - tpozitie)
                                tpozitie = CInt(tmp.Substring(16, 1))
                                Me.ZV.Osszeg = CInt(tmp.Substring(17, 6)) / 10 ^ (6 - tpozitie)
                                Me.ZV.Pisztoly = CChar(tmp.Substring(23, 1))

                            End If
                            resp = "ACK"
                            Exit Select

                        ' Y and X replies count as accepted without reading any fields.
                        Case "Y"
                            rwstate = "before Y RASPUNS"
                            resp = "ACK"
                            Exit Select

                        Case "X"
                            rwstate = "before X RASPUNS"
                            resp = "ACK"
                            Exit Select


                        Case Else
                            rwstate = "before NECUNOSCUT RASPUNS"
                            Me.FLAGV = "0"
                            resp = "NAK"
                            Exit Select

                    End Select
                Catch ex As Exception
                    tport.Close()
                    Return "ERR"
                End Try


            End If

        Else
            resp = "NAK"

        End If

        ' Closed after every exchange, so the next call reopens the port.
        If tport.IsOpen = True Then
            tport.Close()
        End If

        Return resp
    End Function

    ''' <summary>
    ''' Each wrapper builds letter + cashier id + dispenser id and returns Texecute's result. The
    ''' simulator reads the dispenser from positions 2-3, which fits a one-character cashier id and
    ''' a two-digit dispenser id.
    ''' </summary>
    Public Function Tdisable(ByVal CashrID As String, ByVal DispensID As String) As String
        Dim lcTcmd As String
        lcTcmd = "A" + CashrID + DispensID
        Return Texecute(lcTcmd)
    End Function

    Public Function Tenable(ByVal CashrID As String, ByVal DispensID As String) As String
        Dim lcTcmd As String
        lcTcmd = "B" + CashrID + DispensID
        Return Texecute(lcTcmd)
    End Function

    ''' <summary>
    ''' E ending in 1; Tfree sends the same command ending in 0.
    ''' </summary>
    Public Function TReserve(ByVal CashrID As String, ByVal DispensID As String) As String
        Dim lcTcmd As String
        lcTcmd = "E" + CashrID + DispensID + "1"
        Return Texecute(lcTcmd)
    End Function

    Public Function Tfree(ByVal CashrID As String, ByVal DispensID As String) As String
        Dim lcTcmd As String
        lcTcmd = "E" + CashrID + DispensID + "0"
        Return Texecute(lcTcmd)
    End Function

    Public Function Tpay(ByVal CashrID As String, ByVal DispensID As String) As String
        Dim lcTcmd As String
        lcTcmd = "F" + CashrID + DispensID
        Return Texecute(lcTcmd)
    End Function

    ''' <summary>
    ''' Returns ACK without sending H when a Z frame for this dispenser is already waiting, leaving
    ''' its fields in ZV. Otherwise it returns Texecute's result for H.
    ''' </summary>
    Public Function TGetStage(ByVal CashrID As String, ByVal DispensID As String) As String
        Dim lcTcmd As String
        Dim inputb(0) As Byte
        Dim sen As Boolean = False
        lcTcmd = "H" + CashrID + DispensID
        Dim ch As Char
        Dim tmp As String
        tmp = ""
        Try

            ' Split waiting bytes into frames ending at ETX, stopping at the first Z frame whose
            ' dispenser matches.
            While tport.BytesToRead > 0 And (sen = False)

                ch = Chr(0)
                tmp = ""
                While tport.BytesToRead > 0 And ch <> Chr(3)
                    inputb(0) = CByte(tport.ReadChar)

                    ch = Microsoft.VisualBasic.Chr(inputb(0))
                    tmp = tmp + ch
                End While

                Me.raspuns = tmp
                ' Position 1 is the type because frames start with STX; a one-character frame
                ' throws on the next line and the catch falls back to sending H.
                If tmp.Length >= 2 Then sen = True

                Me.FLAGV = tmp.Chars(1)


                Select Case Me.FLAGV

                    ' N frames answer earlier commands and are skipped.
                    Case "N"

                        sen = False

                    Case "Z"
                        rwstate = "before Z RASPUNS"
                        Me.NV.Cmd = "0"


                        Me.ZV.Cmd = tmp.Chars(1)
                        Me.ZV.Kasszaid = tmp.Chars(2)

                        Me.ZV.Oszlop = tmp.Substring(3, 2)
                        Me.ZV.Allapotkod = tmp.Chars(5)
                        Me.ZV.Foglalokassza = tmp.Chars(6)
                        Me.ZV.Termekkod = tmp.Substring(7, 2)
                        If Me.tverzio = 1 Then

                            Me.ZV.Mennyiseg = CInt(tmp.Substring(9, 6)) / 100
                            Me.ZV.Osszeg = CInt(tmp.Substring(15, 6)) / 100
                            Me.ZV.Pisztoly = CChar(tmp.Substring(21, 1))
                        Else
                            Dim tpozitie As Integer
                            tpozitie = CInt(tmp.Substring(9, 1))
                            Me.ZV.Mennyiseg = CInt(tmp.Substring(10, 6)) / 10 ^ (6 - tpozitie)
                            tpozitie = CInt(tmp.Substring(16, 1))
                            Me.ZV.Osszeg = CInt(tmp.Substring(17, 6)) / 10 ^ (6 - tpozitie)
                            Me.ZV.Pisztoly = CChar(tmp.Substring(23, 1))

                        End If

                        ' Both sides are trimmed before comparing; a Z frame for another dispenser
                        ' is discarded and scanning continues.
                        If (Me.ZV.Oszlop.Trim = DispensID.Trim) Then

                            sen = True
                            tmp = "ACK"
                        Else
                            sen = False
                        End If
                    Case Else
                        sen = False

                End Select

            End While
        Catch e1 As Exception
            ' Any failure while scanning, such as a frame too short for the Z fields, ends the
            ' scan and leads to sending H.
            sen = False
        End Try

        If sen = True Then
            tmp = "ACK"
        Else
            ' Bytes still unread are drained by Texecute before it writes.
            tmp = Texecute(lcTcmd)

        End If

        Return tmp
    End Function

    ''' <summary>
    ''' C carries the cashier id followed by the price list text unchanged; the simulator forwards
    ''' it to all 32 units.
    ''' </summary>
    Public Function TSETPRICE(ByVal CashrID As String, ByVal PRICELIST As String) As String
        Dim lcTcmd As String
        lcTcmd = "C" + CashrID + PRICELIST
        Return Texecute(lcTcmd)
    End Function


    ''' <summary>
    ''' Left-pads the number with zeros to LG characters: 42 with LG 5 gives "00042". A longer
    ''' number keeps only its first LG characters, so 123456 with LG 4 gives "1234". LG 0 gives "".
    ''' </summary>
    Public Function CONVINTNR(ByVal LNPRET As Integer, ByVal LG As Short) As String
        Dim LCTMP As String
        Dim i As Integer
        If LG = 0 Then

            Return ""

        End If

        LCTMP = LNPRET.ToString.Trim

        If LNPRET.ToString.Trim.Length > LG Then
            Return LNPRET.ToString.Trim.Substring(0, LG)
        End If

        For i = 1 To LG - LNPRET.ToString.Trim.Length
            LCTMP = "0" + LCTMP
        Next
        Return LCTMP

    End Function

    ''' <summary>
    ''' Sets 9600 baud, no parity, one stop bit and RTS on, but leaves the port closed for Texecute
    ''' to open. The simulator is created in both modes.
    ''' </summary>
    Public Sub New(ByVal versiune As Short, ByVal port As String, ByVal simulare As Boolean)


        Try
            tport = New System.IO.Ports.SerialPort(port)
            tport.BaudRate = 9600
            tport.Parity = System.IO.Ports.Parity.None
            tport.StopBits = System.IO.Ports.StopBits.One
            ' Set again trimmed, because the constructor received the name untrimmed.
            tport.PortName = port.Trim
            tport.RtsEnable = True
        Catch e As Exception
            Throw (e)
        End Try

        tverzio = versiune
        simulate = simulare


        Me.TCONTSIM = New TSIM(versiune)
    End Sub
End Class
