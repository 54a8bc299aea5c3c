' Writes the general-data section of a GESCAL text input file through the writer `wr`, which is
' opened on the path given to the constructor. Callers set `refClaseLectura`, call `AbrirFE`, then
' `EscribirDatGeneral`, then `CerrarFE`. `EscribirDatGeneral` reads only the first row of the
' general-data table. From it, the method writes two title lines, a resource header and one line
' of model switches, some of them gated by version. It then caches the element tables of types 55
' and 12 and their space-joined names in fields. The counter properties only store values that
' callers assign.
Partial Friend Class ClaseEscrituraGesCal
    Private mCL As ClaseLectura
    Private ModTemp As Boolean
    Private NomFile As String
    Private NumFile As Integer

    Private CondT1() As Conducc
    Private CondT2() As Conducc
    Private CondT3() As Conducc
    Private CondT4() As Conducc
    Private CondT5() As Conducc
    Private ContArbi As ArrayList
    Private EmbalsesHipo As ArrayList
    Private EmbalsesEpi As ArrayList
    Private Embalses() As Embal
    Private numContArbi As Integer

    Private contConduccT1 As Integer
    Private contConduccT2 As Integer
    Private contConduccT3 As Integer
    Private contConduccT4 As Integer
    Private contConduccT5 As Integer

    Private NumAcu As Integer
    Private NumRet As Integer
    Private NumTom As Integer

    Private Acuifers() As Acuif
    Private Retornos() As Retorn
    Private Tomas() As Toma
    Private IndicAlarm() As IAlarma
    Private posicion() As Integer

    Private mDTConds As DataTable
    Private msNombresConducciones As String

    Private msNombresEmbalses As String
    Private mDTEmb As DataTable

    Friend Sub New(ByVal Nom As String)
        NomFile = Nom
        ModTemp = False
    End Sub
    ''' <summary>
    ''' Creates or overwrites the file at NomFile, so it must run before any write method uses wr.
    ''' </summary>
    Friend Sub AbrirFE()

        wr = New IO.StreamWriter(NomFile)
    End Sub
    ''' <summary>
    ''' Flushing and closing releases the file, and no further writes are possible afterwards.
    ''' </summary>
    Friend Sub CerrarFE()

        wr.Flush()
        wr.Close()
    End Sub

    ''' <summary>
    ''' ContT1 to ContT5 only store and return their matching contConducc field, and nothing shown
    ''' here changes them.
    ''' </summary>
    Friend Property ContT1() As Integer
        'Contencion para los Procesos
        Get
            Return contConduccT1
        End Get
        Set(ByVal value As Integer)
            contConduccT1 = value
        End Set
    End Property
    Friend Property ContT2() As Integer
        'Contencion para los Procesos
        Get
            Return contConduccT2
        End Get
        Set(ByVal value As Integer)
            contConduccT2 = value
        End Set
    End Property
    Friend Property ContT3() As Integer
        'Contencion para los Procesos
        Get
            Return contConduccT3
        End Get
        Set(ByVal value As Integer)
            contConduccT3 = value
        End Set
    End Property
    Friend Property ContT4() As Integer
        'Contencion para los Procesos
        Get
            Return contConduccT4
        End Get
        Set(ByVal value As Integer)
            contConduccT4 = value
        End Set
    End Property
    Friend Property ContT5() As Integer
        'Contencion para los Procesos
        Get
            Return contConduccT5
        End Get
        Set(ByVal value As Integer)
            contConduccT5 = value
        End Set
    End Property

    ''' <summary>
    ''' NumeroAcu, NumeroRet and NumeroTom likewise only hold counts assigned by callers.
    ''' </summary>
    Friend Property NumeroAcu() As Integer
        Get
            Return NumAcu
        End Get
        Set(ByVal value As Integer)
            NumAcu = value
        End Set
    End Property
    Friend Property NumeroRet() As Integer
        Get
            Return NumRet
        End Get
        Set(ByVal value As Integer)
            NumRet = value
        End Set
    End Property
    Friend Property NumeroTom() As Integer
        Get
            Return NumTom
        End Get
        Set(ByVal value As Integer)
            NumTom = value
        End Set
    End Property

    ''' <summary>
    ''' This must be assigned before EscribirDatGeneral, which queries it for the element tables.
    ''' </summary>
    Friend WriteOnly Property refClaseLectura() As ClaseLectura
        Set(ByVal value As ClaseLectura)
            mCL = value
        End Set
    End Property

    ''' <summary>
    ''' Only row 0 of Dat is read, so an empty table makes the first access throw.
    ''' </summary>
    Friend Sub EscribirDatGeneral(ByVal Dat As DataTable)

        wr.Write(Dat.Rows(0).Item("Titulo1"))
        wr.WriteLine()
        wr.Write(Dat.Rows(0).Item("Titulo2"))
        wr.WriteLine()
        '----modelo GESCAL 1.0
        wr.Write(My.Resources.Gesc_DatGenContam)
        wr.WriteLine()

        ' The flag is also kept in ModTemp because it decides below whether the temperature method
        ' may stay at zero.
        If CBool(Dat.Rows(0).Item("ModTemper")) = True Then
            ModTemp = True
            wr.Write("1 ")
        Else
            wr.Write("0 ")
        End If
        wr.Write(Dat.Rows(0).Item("ModContArbitrarios") & " ")
        ' The same count is converted with CInt and published to GlobalGescal.pNumContArbi, so a
        ' non-numeric value throws here after it has already been written.
        numContArbi = CInt(Dat.Rows(0).Item("ModContArbitrarios"))
        GlobalGescal.pNumContArbi = numContArbi
        If CBool(Dat.Rows(0).Item("ModOD")) = True Then
            wr.Write("1 ")
        Else
            wr.Write("0 ")
        End If
        If CBool(Dat.Rows(0).Item("ModNitrogeno")) = True Then
            wr.Write("1 ")
        Else
            wr.Write("0 ")
        End If
        If CBool(Dat.Rows(0).Item("ModFito")) = True Then
            wr.Write("1 ")
        Else
            wr.Write("0 ")
        End If
        ' For GESCAL 1.1 and later, the temperature method is appended. With temperature modelling
        ' on, 0 or a negative value becomes 1 while 3 stays 3; with it off, the value is written
        ' unchanged.
        If mNVERSIGESCAL >= 1.1 Then
            Dim metodoT As Integer = CInt(RevisaDato(Dat.Rows(0).Item("MetodoTemp"), True))
            If ModTemp Then
                metodoT = CInt(IIf(metodoT > 0, metodoT, 1))
            End If
            wr.Write(metodoT)
        End If
        ' A leading space separates this count because the method value above ends without one.
        If mNVERSIGESCAL > 1.99 And mNVERSIBD > 4.99 Then
            wr.Write(" " & Dat.Rows(0).Item("NumToxicos"))
        End If
        ' This ends the switch line that was started at the first flag.
        wr.WriteLine()

        ' Each name is trimmed, passed through cCom and followed by a space, so rows "A" and "B"
        ' give "A B ".
        mDTConds = mCL.leerTipoEnTAuxEscElem(55, -1)
        msNombresConducciones = ""
        For Each r As DataRow In mDTConds.Rows
            msNombresConducciones = msNombresConducciones & cCom(Trim(CStr(r.Item("NomElem")))) & " "
        Next
        mDTEmb = mCL.leerTipoEnTAuxEscElem(12, -1)
        For Each r As DataRow In mDTEmb.Rows
            msNombresEmbalses = msNombresEmbalses & cCom(Trim(CStr(r.Item("NomElem")))) & " "
        Next
    End Sub

End Class
