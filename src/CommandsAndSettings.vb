Public Class CommandsAndSettings
    ''' <summary>
    ''' One instance serves all three command buttons for the life of the form.
    ''' </summary>
    Private _CallDiff As New XYZDifferences

    ''' <summary>
    ''' Units holds units per metre: 1000 for millimetres, 100 for centimetres, 1 for metres. Any
    ''' other stored value leaves all three buttons unchecked and the setting unchanged. Setting
    ''' Checked here also runs the matching CheckedChanged handler, which saves again.
    ''' </summary>
    Private Sub CommandsAndSettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Установка единицы измерения в настройках
        If My.Settings.Units = 1000 Then
            MMRadioButton.Checked = True
        ElseIf My.Settings.Units = 100 Then
            SMRadioButton.Checked = True
        ElseIf My.Settings.Units = 1 Then
            MRadioButton.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Scale, free-zone and tolerance values reach the settings through their bindings but are
    ''' written to disk only here and on close.
    ''' </summary>
    Private Sub CommandsAndSettings_LostFocus(sender As Object, e As EventArgs) Handles Me.LostFocus
        'Сохраняет настройки при потере фокуса формой
        My.Settings.Save()
    End Sub

    Private Sub CommandsAndSettings_Closed(sender As Object, e As EventArgs) Handles Me.FormClosed
        'Обнуляется переменная, хранящая объект формы при закрытии формы
        XYZDifferences._ShowForm = Nothing
        'Сохраняет настройки при закрытии формы
        My.Settings.Save()
    End Sub

    Private Sub MMRadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles MMRadioButton.CheckedChanged
        'Переключает единицу измерения на миллиметры
        If MMRadioButton.Checked Then
            ' Keep these three numbers in step with the checks in the Load handler.
            My.Settings.Units = 1000
            My.Settings.Save()
        End If
    End Sub

    Private Sub SMRadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles SMRadioButton.CheckedChanged
        'Переключает единицу измерения на сантиметры
        If SMRadioButton.Checked Then
            My.Settings.Units = 100
            My.Settings.Save()
        End If
    End Sub

    Private Sub MRadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles MRadioButton.CheckedChanged
        'Переключает единицу измерения на метры
        If MRadioButton.Checked Then
            My.Settings.Units = 1
            My.Settings.Save()
        End If
    End Sub

    Private Sub XYZDIFFButton_Click(sender As Object, e As EventArgs) Handles XYZDIFFButton.Click
        'Запуск обработки отклонений в плане и по высоте
        _CallDiff.XYZDIFF()
    End Sub

    Private Sub XYButton_Click(sender As Object, e As EventArgs) Handles XYButton.Click
        'Запуск обработки отклонений в плане
        _CallDiff.XYDIFF()
    End Sub

    Private Sub ZButton_Click(sender As Object, e As EventArgs) Handles ZButton.Click
        'Запуск обработки отклонений по высоте
        _CallDiff.ZDIFF()
    End Sub

    Private Sub XYCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles XYCheckBox.CheckedChanged
        'Включение или выключение настройки допуска для плановых отклонений
        XYToleranceNumericUpDown.Enabled = XYCheckBox.Checked
        My.Settings.Save()
    End Sub

    Private Sub ZUCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles ZUCheckBox.CheckedChanged
        'Включение или выключение настройки допуска для отклонения вверх
        ZUToleranceNumericUpDown.Enabled = ZUCheckBox.Checked
        My.Settings.Save()
    End Sub

    Private Sub ZDCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles ZDCheckBox.CheckedChanged
        'Включение или выключение настройки допуска для отклонения вниз
        ZDToleranceNumericUpDown.Enabled = ZDCheckBox.Checked
        My.Settings.Save()
    End Sub
End Class
