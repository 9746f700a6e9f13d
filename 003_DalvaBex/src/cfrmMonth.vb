Public Class cfrmMonth
    Friend Const cNoW As MyDisplay = MyDisplay.NOW_MONTH
    ''' <summary>
    ''' Other screens set this flag. It is applied and reset on the next UpdateScreen.
    ''' </summary>
    Private mChangeCat As Boolean = False

#Region " PMVC "
    Public Property ChangeCat() As Boolean
        Get
            Return mChangeCat
        End Get
        Set(ByVal value As Boolean)
            mChangeCat = value
        End Set
    End Property
#End Region

#Region " Method "
    Private Sub UpdateCategory()
        If mChangeCat = True Then
            cMyMethod.Setting.SetComboBox(cmbCat, "GE", 1, True)
            ' Tag, set first in Loading, carries the old name so the choice survives the reload.
            IsInitializing = True
            cmbCat.SelectedIndex = 0
            cmbCat.Text = cmbCat.Tag.ToString
            cmbCat.Tag = cmbCat.Text
            IsInitializing = False

            mChangeCat = False
        End If
    End Sub
#End Region

#Region " Controls Event "
    Public Sub Loading()
        '--- Language ----
        C_CalMonth1.WeekName = strLng_General(33)
        lblCat.Text = strLng_Action(2) & " :"

        cMyMethod.Setting.SetComboBox(cmbCat, "GE", 1, True)
        ' Setting SelectedIndex here must not open the category popup.
        IsInitializing = True
        cmbCat.SelectedIndex = 0
        cmbCat.Tag = cmbCat.Text
        IsInitializing = False

        C_CalMonth1.CurrentDate = Now.Date
        ' pf_FirstDay is 1-based and the enum takes pf_FirstDay - 1. Setting it redraws the grid
        ' for CurrentDate, so the date is set first.
        C_CalMonth1.WeekStart = CType(pf_FirstDay - 1, c_CalMonth.MyWeekStart)
    End Sub

    Public Sub UpdateScreen()
        UpdateCategory()
        ' CurrentDate alone does not redraw, so the grid, its day lists and the selection border
        ' are rebuilt in the order c_CalMonth's own navigation uses.
        C_CalMonth1.DrawCalendar()
        C_CalMonth1.SetMonthItems()
        C_CalMonth1.SetSelectedDateBorder()
    End Sub

    ''' <summary>
    ''' The month cells list date items of every category, so the category only serves as the
    ''' default for new actions and projects made from this screen.
    ''' </summary>
    Private Sub cmbCat_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCat.SelectedIndexChanged
        If IsInitializing Then Exit Sub

        ' Choosing the strLng_General(19) entry opens the category popup. On Cancel the previous
        ' name is put back from Tag, under IsInitializing so that no second event fires.
        If cmbCat.Text = strLng_General(19) Then
            Dim mFrmPopCategory As New frmPopCategory("GE")
            If mFrmPopCategory.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                IsInitializing = True
                cmbCat.Text = CStr(cmbCat.Tag)
                IsInitializing = False
            End If
            mFrmPopCategory.Dispose()
            Exit Sub
        End If

        cmbCat.Tag = cmbCat.Text
    End Sub
#End Region

End Class
