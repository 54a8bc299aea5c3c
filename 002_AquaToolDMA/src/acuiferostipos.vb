''' <summary>
''' A small form lets the user pick one option button; clicking Button1 stores the integer code tied
''' to that option and closes the form, and the caller then reads the code through TipoAcuifero.
''' Setting EsOptiges to True leaves only rUnicelular, rPluricelular and rDeposito enabled, while
''' False enables all eight options. Because Load checks rDeposito, the form always opens with one
''' option selected, and its code 110 results if the user changes nothing.
''' </summary>
Public Class AcuiferosTipos

    Private m_Tipo As Integer
    ''' <summary>
    ''' The checks run one after another and each match overwrites m_Tipo, so the stored code comes
    ''' from the checked button. If no button is checked, m_Tipo keeps its earlier value, such as
    ''' one assigned through TipoAcuifero.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Me.rDeposito.Checked Then
            m_Tipo = 110
        End If

        If Me.rUnicelular.Checked Then
            m_Tipo = 112
        End If

        If Me.rPluricelular.Checked Then
            m_Tipo = 113
        End If
        If Me.rManantial.Checked Then
            m_Tipo = 111
        End If
        If Me.rAutovalores.Checked Then
            m_Tipo = 117
        End If
        If Me.r3Niveles.Checked Then
            m_Tipo = 114
        End If
        If Me.rRectangular1Rio.Checked Then
            m_Tipo = 115
        End If
        If Me.rRectangular2Rios.Checked Then
            m_Tipo = 116
        End If
        Me.Close()
    End Sub

    Public Property TipoAcuifero() As Integer
        Set(ByVal atipo As Integer)
            m_Tipo = atipo
        End Set

        Get
            Return m_Tipo
        End Get

    End Property

    Private _EsOptiges As Boolean

    Public Property EsOptiges() As Boolean
        Get
            Return _EsOptiges
        End Get
        Set(ByVal value As Boolean)
            _EsOptiges = value

            If _EsOptiges Then
                Me.rUnicelular.Enabled = True
                Me.rPluricelular.Enabled = True
                Me.r3Niveles.Enabled = False
                Me.rAutovalores.Enabled = False
                Me.rDeposito.Enabled = True
                Me.rManantial.Enabled = False
                Me.rRectangular1Rio.Enabled = False
                Me.rRectangular2Rios.Enabled = False
            Else
                Me.rUnicelular.Enabled = True
                Me.rPluricelular.Enabled = True
                Me.r3Niveles.Enabled = True
                Me.rAutovalores.Enabled = True
                Me.rDeposito.Enabled = True
                Me.rManantial.Enabled = True
                Me.rRectangular1Rio.Enabled = True
                Me.rRectangular2Rios.Enabled = True

            End If
        End Set
    End Property

    Private Sub AcuiferosTipos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Selecting an option at load means a click on Button1 without any change still stores a
        ' code, 110.
        Me.rDeposito.Checked = True
    End Sub
End Class
