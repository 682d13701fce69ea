''' <summary>
''' Wizard dialog that collects provision settings for products and for turnover, depending on the
''' source chosen in RadioProvisionSource. The page-changing handler skips pages that do not apply
''' to that source. The finish handler turns the editor values into one or two valAssistProvision
''' objects, which callers read through product and service. The turnover factor and euro editors
''' keep each other in sync against provSalery, and a pair of flags stops an update from bouncing
''' back.
''' </summary>
Public Class DlgProvisionAssist

    Private next_step As Integer
    ''' <summary>
    ''' Filled by FinishClick only for source 0 or 2; otherwise it stays Nothing or keeps the object
    ''' from an earlier finish.
    ''' </summary>
    Private _productProvision As valAssistProvision
    ''' <summary>
    ''' Filled by FinishClick for sources 1, 2 and 3.
    ''' </summary>
    Private _turnoverProvision As valAssistProvision
    Friend ReadOnly Property isTurnoverProvision As Boolean
        Get
            ' Index 3 is the only source counted as turnover; IIf returns Object, which is
            ' converted back to Boolean.
            Return IIf(RadioProvisionSource.SelectedIndex = 3, True, False)
        End Get
    End Property

    Friend ReadOnly Property product As valAssistProvision
        Get
            Return _productProvision
        End Get
    End Property
    Friend ReadOnly Property service As valAssistProvision
        Get
            Return _turnoverProvision
        End Get
    End Property

    ''' <summary>
    ''' Feeds the salary editor that both sync handlers and FinishClick read.
    ''' </summary>
    Friend WriteOnly Property baseSalery As Decimal
        Set(value As Decimal)
            provSalery.EditValue = value
        End Set
    End Property

    ''' <summary>
    ''' One provision scale: a start value, a percent, per-step increments and a step count.
    ''' asFactor picks whether euro or factor is the stored value, with the other derived through
    ''' salery.
    ''' </summary>
    Public Class valAssistProvision
        Public salery As Decimal
        Public _euro As Decimal
        Public _factor As Decimal
        Public percent As Decimal
        Public euroInc As Decimal
        Public factorInc As Decimal
        Public percentInc As Decimal
        Public count As Integer
        Public asFactor As Boolean
        Public Property factor As Decimal
            Get
                If asFactor Then
                    factor = _factor
                Else
                    ' Derived from euro: euro 300 on salery 2000 gives 0.15.
                    factor = _euro / salery
                End If
            End Get
            Set(value As Decimal)
                _factor = value
            End Set
        End Property
        ''' <summary>
        ''' Mirror of factor: with asFactor set, factor 0.15 on salery 2000 gives 300. The setter
        ''' only stores _euro, so the mode at read time decides which field counts.
        ''' </summary>
        Public Property euro As Decimal
            Get
                If asFactor Then
                    Return salery * _factor
                Else
                    Return _euro
                End If
            End Get
            Set(value As Decimal)
                _euro = value
            End Set
        End Property

        ''' <summary>
        ''' getFactorStep and getEuroStep call each other only from opposite asFactor branches, so
        ''' neither re-enters itself. With asFactor False, euro 100, euroInc 20, idx 2 and salery
        ''' 2000, getEuroStep gives 140 and this returns 0.07.
        ''' </summary>
        Public Function getFactorStep(idx As Integer) As Decimal
            If asFactor Then
                Return (euro + (idx * euroInc)) / salery
            Else
                Return getEuroStep(idx) / salery
            End If
        End Function
        Public Function getEuroStep(idx As Integer) As Decimal
            If Not asFactor Then
                Return euro + (idx * euroInc)
            Else
                Return getFactorStep(idx) * salery
            End If
        End Function
        Public Function getPercentStep(idx As Integer) As Decimal
            ' Linear in idx and independent of salery: percent 5, percentInc 0.5 and idx 2 give 6.
            Return percent + (idx * percentInc)
        End Function
    End Class


    Private Sub ProvisionAssistControl_SelectedPageChanging(sender As Object, e As DevExpress.XtraWizard.WizardPageChangingEventArgs) Handles ProvisionAssistControl.SelectedPageChanging
        ' e.Page is the page about to be shown, and reassigning it redirects the wizard. Source 0
        ' skips the turnover pages, sources 1 and 3 skip the product pages, and source 2 walks
        ' every page.
        Select Case e.Page.Name
            Case PATurnover.Name
                If RadioProvisionSource.SelectedIndex = 0 Then
                    If e.Direction = DevExpress.XtraWizard.Direction.Forward Then
                        e.Page = PAFinish
                    End If
                End If
            Case PATurnoverSteps.Name
                ' Going back from finish would land on turnover steps, so this jumps to the last
                ' product page.
                If RadioProvisionSource.SelectedIndex = 0 Then
                    If e.Direction = DevExpress.XtraWizard.Direction.Backward Then
                        e.Page = PAProductSalesSteps
                    End If
                End If
            Case PAProductSales.Name
                If RadioProvisionSource.SelectedIndex = 1 OrElse RadioProvisionSource.SelectedIndex = 3 Then
                    ' The PrevPage check limits the skip to the forward move from PAProvisionBase.
                    If e.PrevPage.Name = PAProvisionBase.Name And e.Direction = DevExpress.XtraWizard.Direction.Forward Then
                        e.Page = PATurnover
                    End If
                End If
            Case PAProductSalesSteps.Name
                If RadioProvisionSource.SelectedIndex = 1 OrElse RadioProvisionSource.SelectedIndex = 3 Then
                    ' Reverse of the skip above: going back from turnover leads straight to the
                    ' base page.
                    If e.PrevPage.Name = PATurnover.Name And e.Direction = DevExpress.XtraWizard.Direction.Backward Then
                        e.Page = PAProvisionBase
                    End If
                End If

        End Select
    End Sub

    Private Sub ProvisionAssistControl_FinishClick(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ProvisionAssistControl.FinishClick
        If RadioProvisionSource.SelectedIndex = 0 OrElse RadioProvisionSource.SelectedIndex = 2 Then
            _productProvision = New valAssistProvision
            With _productProvision
                ' salery is left at 0 here, so only the euro and percent values and steps are
                ' meant to be read.
                .factor = 0
                .euro = provProductsEuro.EditValue
                .percent = provProductsEuroPercent.EditValue
                .euroInc = provProductsEuroInc.EditValue
                .factorInc = 0
                .percentInc = provProductsEuroPercentInc.EditValue
                .count = provProductsEuroCount.EditValue
                .asFactor = False
            End With
        End If

        If RadioProvisionSource.SelectedIndex > 0 Then
            _turnoverProvision = New valAssistProvision
            With _turnoverProvision
                ' Both euro and factor are copied, but with asFactor False the factor getter
                ' recomputes from euro and salery.
                .euro = provDLFactorEuro.EditValue
                .factor = provDLFactor.EditValue
                .percent = provDLFactorPercent.EditValue
                .euroInc = provDLFactorEuroInc.EditValue
                .factorInc = 0
                .percentInc = provDLFactorPercentInc.EditValue
                .count = provDLFactorCount.EditValue
                .salery = provSalery.EditValue
                .asFactor = False
            End With
        End If
    End Sub
    ''' <summary>
    ''' Set while the factor handler writes the euro editor, so the euro handler does not write the
    ''' factor back.
    ''' </summary>
    Private provDLFactorSema As Boolean
    Private Sub provDLFactor_ValueChanged(sender As System.Object, e As System.EventArgs) Handles provDLFactor.ValueChanged
        If Not provDLFactorEuroSema Then
            provDLFactorSema = True
            provDLFactorEuro.EditValue = provSalery.EditValue * provDLFactor.Value
            provDLFactorSema = False
        End If

    End Sub

    ''' <summary>
    ''' Set while the euro handler writes the factor editor, so the factor handler does not write
    ''' euro back.
    ''' </summary>
    Private provDLFactorEuroSema As Boolean
    Private Sub provDLFactorEuro_EditValueChanged(sender As Object, e As System.EventArgs) Handles provDLFactorEuro.EditValueChanged
        If Not provDLFactorSema Then
            ' A zero or negative salary skips the conversion rather than dividing by it.
            If provSalery.EditValue > 0 Then
                provDLFactorEuroSema = True
                provDLFactor.Value = provDLFactorEuro.EditValue / provSalery.EditValue
                provDLFactorEuroSema = False
            End If

        End If
    End Sub

    Private Sub provProductsEuroCount_EditValueChanged(sender As Object, e As System.EventArgs) Handles provProductsEuroCount.EditValueChanged
        ' Increments only matter for more than one step, so the panel is hidden for a count of 0
        ' or 1.
        If provProductsEuroCount.EditValue > 1 Then
            provProductsStepsPanel.Visible = True
        Else
            provProductsStepsPanel.Visible = False
        End If
    End Sub

    Private Sub provDLFactorCount_EditValueChanged(sender As Object, e As System.EventArgs) Handles provDLFactorCount.EditValueChanged
        ' Same rule for the turnover steps panel.
        If provDLFactorCount.EditValue > 1 Then
            ProvDLStepsPanel.Visible = True
        Else
            ProvDLStepsPanel.Visible = False
        End If
    End Sub
End Class
