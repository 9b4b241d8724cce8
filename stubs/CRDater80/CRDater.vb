' Stands in for CRDater80 (the suite's date picker button, CRDater): clicking it opens a calendar;
' the chosen date goes to Data (dd/MM/yyyy) and the control raises Click, where the form copies it.
Namespace CRDater80

    Public Class CRDater
        Inherits System.Windows.Forms.UserControl
        Implements System.ComponentModel.ISupportInitialize

        Private ReadOnly mBotao As New Button With {.Dock = DockStyle.Fill, .Text = "...", .Name = "cmdData"}
        Private mData As String = ""

        Public Sub New()
            MyBase.New()
            Controls.Add(mBotao)
            Size = New Size(24, 21)
            AddHandler mBotao.Click, Sub() Escolhe()
        End Sub

        ''' <summary>The date chosen last, as dd/MM/yyyy ("" before any choice).</summary>
        Public Property Data As String
            Get
                Return mData
            End Get
            Set(value As String)
                mData = value
            End Set
        End Property

        ''' <summary>Sets the date and raises Click as a choice in the calendar does.</summary>
        Private Sub Escolhe(ByVal pData As Date)
            mData = pData.ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)
            OnClick(EventArgs.Empty)
        End Sub

        Private Sub Escolhe()
            Using f As New Form With {.Text = "Data", .FormBorderStyle = FormBorderStyle.FixedToolWindow, .StartPosition = FormStartPosition.Manual,
                                      .Name = "fCRDater", .ShowInTaskbar = False}
                Dim cal As New MonthCalendar With {.MaxSelectionCount = 1, .Location = New Point(0, 0)}
                Dim inicial As Date
                If Date.TryParseExact(mData, "dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, inicial) Then cal.SetDate(inicial)
                f.Controls.Add(cal)
                f.ClientSize = cal.Size
                f.Location = PointToScreen(New Point(0, Height))
                AddHandler cal.DateSelected, Sub() f.DialogResult = DialogResult.OK
                If f.ShowDialog(FindForm()) = DialogResult.OK Then Escolhe(cal.SelectionStart)
            End Using
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
