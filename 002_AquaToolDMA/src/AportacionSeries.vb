''' <summary>
''' Edits a monthly series in a grid bound to one of two tables: a historical table with three
''' values per row, or an average-year table with two. Assigning DatosHisto or DatosMedio rebinds
''' the shared binding source and sets Tipo, which decides which table pasted rows go into. Set
''' CodElem, CodEscenario and TipoDato first, because new grid rows and pasted rows copy their keys
''' from them. Pasting reads comma-separated clipboard data line by line and stops at the first row
''' that fails.
''' </summary>
Public Class AportacionSeries

    ''' <summary>
    ''' Tipo stays 0 until a data property is assigned, and with 0 the paste handler matches no
    ''' case, so pasted lines are read but nothing is added.
    ''' </summary>
    Private Tipo As Integer
    Private mDatosHisto As AQTData.AQTDataSet.TAuxMensualHistorDataTable
    Private mDatosMedio As AQTData.AQTDataSet.TAuxMensualMedioDataTable
    Private mCodElem As Long
    Private mCodEscenario As Long
    Private mTipoDato As Integer

    Public Property DatosHisto() As AQTData.AQTDataSet.TAuxMensualHistorDataTable
        Get
            Return mDatosHisto
        End Get
        Set(ByVal value As AQTData.AQTDataSet.TAuxMensualHistorDataTable)
            mDatosHisto = value
            ' Both tables share one binding source, so the grid shows only the table assigned
            ' last, and the first column is visible only for the historical table.
            Me.TAuxMensualHistorBindingSource.DataSource = mDatosHisto.DefaultView
            SeriesGridView.Columns(0).Visible = True
            Tipo = 1
            Label1.Text = My.Resources.lblEditaApo
        End Set
    End Property

    Public Property DatosMedio() As AQTData.AQTDataSet.TAuxMensualMedioDataTable
        Get
            Return mDatosMedio
        End Get
        Set(ByVal value As AQTData.AQTDataSet.TAuxMensualMedioDataTable)
            mDatosMedio = value
            Me.TAuxMensualHistorBindingSource.DataSource = mDatosMedio.DefaultView
            SeriesGridView.Columns(0).Visible = False
            Tipo = 2
            Label1.Text = My.Resources.lblEditaApoAnyoMedio
        End Set
    End Property

    Public Property CodElem() As Long
        Get
            Return mCodElem
        End Get
        Set(ByVal value As Long)
            mCodElem = value
        End Set
    End Property

    Public Property CodEscenario() As Long
        Get
            Return mCodEscenario
        End Get
        Set(ByVal value As Long)
            mCodEscenario = value
        End Set
    End Property

    Public Property TipoDato() As Integer
        Get
            Return mTipoDato
        End Get
        Set(ByVal value As Integer)
            mTipoDato = value
        End Set
    End Property

    ''' <summary>
    ''' Rows typed by hand get the same element, scenario and data-type keys as pasted rows.
    ''' </summary>
    Private Sub SeriesGridView_DefaultValuesNeeded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles SeriesGridView.DefaultValuesNeeded
        e.Row.Cells("CodEscenarioColumn").Value = mCodEscenario
        e.Row.Cells("CodElementoColumn").Value = mCodElem
        e.Row.Cells("TipoDatoColumn").Value = mTipoDato
    End Sub

    Private Sub btnPegarDatos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPegarDatos.Click
        Dim iData As IDataObject = Clipboard.GetDataObject
        If (iData.GetDataPresent(DataFormats.CommaSeparatedValue)) Then
            Using st As New IO.StreamReader(CType(iData.GetData(DataFormats.CommaSeparatedValue), IO.Stream))
                Do While st.Peek > 0
                    Dim linea As String
                    linea = st.ReadLine
                    ' Fields are split on the culture's list separator, not a fixed comma, so the
                    ' line "1;5;2.5" under a ";" culture gives the fields 1, 5 and 2.5.
                    Dim separador As String = Globalization.CultureInfo.CurrentCulture.TextInfo.ListSeparator
                    Dim s As Array = linea.Split(separador)
                    Select Case Tipo
                        Case 1
                            Try
                                ' A duplicate key raises ConstraintException and the message names
                                ' the offending line. A line with too few fields makes GetValue
                                ' throw and ends up in the general handler. In both cases Exit Sub
                                ' ends the whole paste, and rows added before it remain.
                                DatosHisto.AddTAuxMensualHistorRow(s.GetValue(0), s.GetValue(1), s.GetValue(2), mTipoDato, mCodElem, mCodEscenario)
                            Catch ex As System.Data.ConstraintException
                                MsgBox(String.Format(My.Resources.msgDatoExiste, linea), MsgBoxStyle.Critical)
                                Exit Sub
                            Catch ex As Exception
                                MsgBox(ex.Message)
                                Exit Sub
                            End Try
                        Case 2
                            Try
                                ' The average-year table takes only the first two fields and
                                ' ignores any more.
                                DatosMedio.AddTAuxMensualMedioRow(s.GetValue(0), s.GetValue(1), mTipoDato, mCodElem, mCodEscenario)
                            Catch ex As System.Data.ConstraintException
                                MsgBox(String.Format(My.Resources.msgDatoExiste, linea), MsgBoxStyle.Critical)
                                Exit Sub
                            Catch ex As Exception
                                MsgBox(ex.Message)
                                Exit Sub
                            End Try
                    End Select
                Loop
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Shows the conversion or validation error as a message box instead of the grid's default
    ''' error dialog.
    ''' </summary>
    Private Sub SeriesGridView_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles SeriesGridView.DataError
        MsgBox(e.Exception.Message)
    End Sub
End Class
