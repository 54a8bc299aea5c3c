Imports System.IO

Friend Class clsFunciones

    Function msg(ByVal iCod As Integer) As String
        Try
            Dim asVal As String
            Dim asEle() As String

            ' The file is opened fresh on every call, so edits to it take effect without
            ' restarting.
            Dim asFich As String = My.Application.Info.DirectoryPath + "\aqt001.txt"

            Using objReader As New StreamReader(asFich)
                Do
                    asVal = objReader.ReadLine()
                    ' Splitting happens before the code test, so element 1 exists only when the
                    ' line contains at least one quote.
                    asEle = asVal.Split(""""c)
                    ' Val reads only the leading numeric prefix, so "12abc" counts as 12. A line
                    ' that does not start with a number evaluates to 0 and therefore matches code
                    ' 0.
                    If Val(asVal) = iCod Then
                        Return asEle(1)
                    End If
                Loop Until objReader.EndOfStream
            End Using
        Catch e As Exception
        End Try
        ' Reached when the file has no matching line or when any step above threw.
        Return msgdeFuente(iCod)
    End Function

    ''' <summary>
    ''' Splits the codes first by range and then by exact value. Any code with no listed case falls
    ''' through to the empty string at the end. For example, 66 lies in 60 To 79 but has no inner
    ''' case, and 586 reaches Case Else but is not listed, so both return "".
    ''' </summary>
    Private Function msgdeFuente(ByVal iCod As Integer) As String
        Select Case iCod
            Case 0 To 29
                Select Case iCod 
                Case 0 : Return My.Resources.e0
                Case 1 : Return My.Resources.e1
                Case 2 : Return My.Resources.e2
                Case 3 : Return My.Resources.e3
                Case 4 : Return My.Resources.e4
                Case 5 : Return My.Resources.e5
                Case 6 : Return My.Resources.e6
                Case 7 : Return My.Resources.e7
                Case 8 : Return My.Resources.e8
                Case 9 : Return My.Resources.e9
                Case 10 : Return My.Resources.e10
                Case 11 : Return My.Resources.e11
                Case 12 : Return My.Resources.e12
                Case 13 : Return My.Resources.e13
                Case 14 : Return My.Resources.e14
                Case 15 : Return My.Resources.e15
                Case 16 : Return My.Resources.e16
                Case 17 : Return My.Resources.e17
                Case 18 : Return My.Resources.e18
                Case 19 : Return My.Resources.e19
                Case 20 : Return My.Resources.e20
                Case 21 : Return My.Resources.e21
                Case 22 : Return My.Resources.e22
                Case 23 : Return My.Resources.e23
                Case 24 : Return My.Resources.e24
                Case 25 : Return My.Resources.e25
                Case 26 : Return My.Resources.e26
                Case 27 : Return My.Resources.e27
                Case 28 : Return My.Resources.e28
                Case 29 : Return My.Resources.e29
                End Select
            Case 30 To 59
                Select Case iCod 
                Case 30 : Return My.Resources.e30
                Case 31 : Return My.Resources.e31
                Case 32 : Return My.Resources.e32
                Case 33 : Return My.Resources.e33
                Case 34 : Return My.Resources.e34
                Case 35 : Return My.Resources.e35
                Case 36 : Return My.Resources.e36
                Case 37 : Return My.Resources.e37
                Case 38 : Return My.Resources.e38
                Case 39 : Return My.Resources.e39
                Case 40 : Return My.Resources.e40
                Case 41 : Return My.Resources.e41
                Case 42 : Return My.Resources.e42
                Case 43 : Return My.Resources.e43
                Case 44 : Return My.Resources.e44
                Case 45 : Return My.Resources.e45
                Case 46 : Return My.Resources.e46
                Case 47 : Return My.Resources.e47
                Case 48 : Return My.Resources.e48
                Case 49 : Return My.Resources.e49
                Case 50 : Return My.Resources.e50
                Case 51 : Return My.Resources.e51
                Case 52 : Return My.Resources.e52
                Case 53 : Return My.Resources.e53
                Case 54 : Return My.Resources.e54
                Case 55 : Return My.Resources.e55
                Case 56 : Return My.Resources.e56
                Case 57 : Return My.Resources.e57
                Case 58 : Return My.Resources.e58
                Case 59 : Return My.Resources.e59
                End Select
            Case 60 To 79 'errores de Ambitos (60..79)
                Select Case iCod
                Case 60 : Return My.Resources.e60
                Case 61 : Return My.Resources.e61
                Case 62 : Return My.Resources.e62
                Case 63 : Return My.Resources.e63
                Case 64 : Return My.Resources.e64acuifNinguno
                Case 65 : Return My.Resources.e65accelemFiltNinguna
                End Select

            ' Covers negative codes and everything from 80 upward. Only the explicitly listed 5xx
            ' and 6xx codes return text.
            Case Else

                Select Case iCod
                    Case 501 : Return My.Resources.e501
                    Case 511 : Return My.Resources.e511
                    Case 512 : Return My.Resources.e512
                    Case 513 : Return My.Resources.e513
                    Case 521 : Return My.Resources.e521
                    Case 522 : Return My.Resources.e522
                    Case 523 : Return My.Resources.e523
                    Case 524 : Return My.Resources.e524
                    Case 525 : Return My.Resources.e525
                    Case 526 : Return My.Resources.e526
                    Case 531 : Return My.Resources.e531
                    Case 532 : Return My.Resources.e532
                    Case 533 : Return My.Resources.e533
                    Case 534 : Return My.Resources.e534
                    Case 535 : Return My.Resources.e535
                    Case 536 : Return My.Resources.e536
                    Case 537 : Return My.Resources.e537
                    Case 538 : Return My.Resources.e538
                    Case 539 : Return My.Resources.e539
                    Case 540 : Return My.Resources.e540
                    Case 541 : Return My.Resources.e541
                    Case 542 : Return My.Resources.e542
                    Case 543 : Return My.Resources.e543
                    Case 544 : Return My.Resources.e544
                    Case 550 : Return My.Resources.e550
                    Case 551 : Return My.Resources.e551
                    Case 552 : Return My.Resources.e552
                    Case 553 : Return My.Resources.e553
                    Case 554 : Return My.Resources.e554
                    Case 555 : Return My.Resources.e555
                    Case 556 : Return My.Resources.e556
                    Case 557 : Return My.Resources.e557
                    Case 558 : Return My.Resources.e558
                    Case 559 : Return My.Resources.e559
                    Case 560 : Return My.Resources.e560
                    Case 561 : Return My.Resources.e561
                    Case 562 : Return My.Resources.e562
                    Case 563 : Return My.Resources.e563
                    Case 564 : Return My.Resources.e564
                    Case 565 : Return My.Resources.e565
                    Case 566 : Return My.Resources.e566
                    Case 567 : Return My.Resources.e567
                    Case 568 : Return My.Resources.e568
                    Case 569 : Return My.Resources.e569
                    Case 570 : Return My.Resources.e570
                    Case 571 : Return My.Resources.e571
                    Case 580 : Return My.Resources.e580
                    Case 581 : Return My.Resources.e581
                    Case 582 : Return My.Resources.e582
                    Case 583 : Return My.Resources.e583
                    Case 584 : Return My.Resources.e584
                    Case 585 : Return My.Resources.e585
                    Case 587 : Return My.Resources.e587
                    Case 588 : Return My.Resources.e588
                    Case 589 : Return My.Resources.e589
                    Case 590 : Return My.Resources.e590
                    Case 591 : Return My.Resources.e591
                    Case 592 : Return My.Resources.e592
                    Case 601 : Return My.Resources.e601
                    Case 602 : Return My.Resources.e602
                    Case 603 : Return My.Resources.e603
                    Case 604 : Return My.Resources.e604
                    Case 605 : Return My.Resources.e605
                    Case 606 : Return My.Resources.e606
                    Case 607 : Return My.Resources.e607
                    Case 608 : Return My.Resources.e608
                End Select

        End Select
        ' An empty result means the code is unknown; ecoMensajes relies on this to skip unused
        ' codes.
        Return ""
    End Function

    'Intervalo [aiInf,aiSup] cerrado 
    Function Entre2(ByVal aiVal As Double, ByVal aiInf As Double, Optional ByVal aiSup As Double = -1) As Boolean
        ' The lower bound is always inclusive. An upper bound of -1 means no upper limit, so
        ' Entre2(1e9, 0) is True.
        If aiVal < aiInf Then Return False
        ' For Entre2(3, 0, 2), aiSup is not -1 and 3 > 2, so the result is False. The consequence
        ' is that a real upper bound of -1 cannot be requested.
        If aiSup <> -1 And aiVal > aiSup Then Return False
        Return True
    End Function

    'Todos los Items asItem de la tabla aDT están en [aiInf, aiSup] cerrado
    Function DTEntre2(ByVal aDT As DataTable, ByVal asItem As String, ByVal aiInf As Double, Optional ByVal aiSup As Double = -1) As Boolean
        ' A table with no rows returns True, because no row can fail the check.
        For i As Integer = 0 To aDT.Rows.Count - 1
            ' The cell is converted with Val, so non-numeric text reads as 0 and is tested against
            ' the bounds as 0.
            Dim vR As Double = Val(aDT.Rows(i)(asItem))
            If vR < aiInf Then Return False
            ' Same sentinel rule as Entre2. The first out-of-range row stops the loop with False.
            If aiSup <> -1 And vR > aiSup Then Return False
        Next
        Return True
    End Function
     
    ''' <summary>
    ''' Writes copia.txt in the "code "text"" line format that msg parses, so the output can stand
    ''' in for aqt001.txt. Since msg consults aqt001.txt before the resources, the dump reflects any
    ''' entries that file overrides. Any write error is silently ignored.
    ''' </summary>
    Friend Sub ecoMensajes()
        Try
            Using objWriter As New StreamWriter(My.Application.Info.DirectoryPath + "\copia.txt")
                ' Each of the 10001 iterations calls msg, which reopens and rescans aqt001.txt
                ' from the start.
                For i As Integer = 0 To 10000
                    Dim asEle As String = msg(i)
                    ' Codes with no text are left out, so the output holds only defined messages.
                    If asEle <> "" Then objWriter.WriteLine(i & " """ & asEle & """")
                Next
                objWriter.Close()
            End Using
        Catch e As Exception
        End Try
    End Sub

End Class
