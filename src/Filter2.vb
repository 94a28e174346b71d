''' <summary>
''' Builds a grid of 20 rows at load time, each with two text fields, two image buttons and one
''' checkbox, and keeps the fields and checkboxes in public arrays so other code can read them by
''' index. Buttons and fields share the index i, so the button with Tag i sits next to txtBox(i).
''' The button click handler only prints that tag, and Button1 prints one field's text.
''' </summary>
Public Class Filter2

    ''' <summary>
    ''' Even indices hold the left field of row i \ 2 and odd indices the right one, so the 20 rows
    ''' fill indices 0 to 39 exactly.
    ''' </summary>
    Public txtBox(39) As System.Windows.Forms.TextBox
    ''' <summary>
    ''' One checkbox per row, indexed by the row number j rather than by i.
    ''' </summary>
    Public chkBox(19) As System.Windows.Forms.CheckBox
    Private Sub Filter2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim buttonArray(39) As System.Windows.Forms.Button
        Dim BTN_X As Integer = 338  'Kordinaten der Button
        Dim BTN_X2 As Integer = 368
        Dim BTN_Y As Integer = 60
        ' Buttons, fields and checkboxes all share this row spacing, so each kind of control keeps
        ' its own column and only its Y offset grows with the row.
        Dim BTN_YSTEP As Integer = 26

        Dim CHK_X As Integer = 317  'Kordinaten der Checkbox
        Dim CHK_Y As Integer = 66

        Dim TXT_X = 11              'Kordinaten der Filterfelder
        Dim TXT_X2 = 167
        Dim TXT_Y = 63

        Dim i As Integer = 0
        Dim j As Integer = 0        'Zählvariable

        ' Each pass builds one row and advances i twice, so i equals 2 * j at the start of every
        ' pass.
        Do

            buttonArray(i) = New System.Windows.Forms.Button()              'Anzeigelöschbutton
            Me.Controls.Add(buttonArray(i))                                 'hinzufügen

            txtBox(i) = New System.Windows.Forms.TextBox
            Me.Controls.Add(txtBox(i))                                      'hinzufügen

            With buttonArray(i)
                .Width = 24
                .Height = 24
                ' For example, row j = 3 puts its buttons at Y = 60 + 3 * 26 = 138.
                .Location = New Point(BTN_X, BTN_Y + j * BTN_YSTEP)
                .ImageList = ImageList1
                .ImageIndex = 1
                ' The tag stores the array index, which the click handler prints to show which
                ' field the button belongs to.
                .Tag = i
            End With

            With txtBox(i)
                .Width = 144
                .Height = 20
                .Location = New Point(TXT_X, TXT_Y + j * BTN_YSTEP)
            End With

            AddHandler buttonArray(i).Click, AddressOf ButtonArray_Click    'Handler für löschbuttons hinzufügen

            i = i + 1                               'Zählvariable hochzählen

            buttonArray(i) = New System.Windows.Forms.Button()              'neubutton
            Me.Controls.Add(buttonArray(i))

            txtBox(i) = New System.Windows.Forms.TextBox
            Me.Controls.Add(txtBox(i))

            chkBox(j) = New System.Windows.Forms.CheckBox
            Me.Controls.Add(chkBox(j))

            With buttonArray(i)
                .Width = 24
                .Height = 24
                .Location = New Point(BTN_X2, BTN_Y + j * BTN_YSTEP)
                .ImageList = ImageList1
                .ImageIndex = 2
                .Tag = i
            End With

            With txtBox(i)
                .Width = 144
                .Height = 20
                .Location = New Point(TXT_X2, TXT_Y + j * BTN_YSTEP)
            End With

            With chkBox(j)
                .Width = 15
                .Height = 14
                .Location = New Point(CHK_X, CHK_Y + j * BTN_YSTEP)
            End With
            AddHandler buttonArray(i).Click, AddressOf ButtonArray_Click    'Handler für neubuttons hinzufügen

            i = i + 1                               'Zählvariable hochzählen

            ' The loop ends after j = 19 with i = 40, which matches the array bounds; adding rows
            ' needs larger arrays.
            j = j + 1
        Loop While j <= 19
    End Sub

    Private Sub ButtonArray_Click(sender As Object, e As System.EventArgs)
        'Handler um zu sehen welche Variable zuzuordnen istw
        Dim b As System.Windows.Forms.Button
        ' Only Button controls are registered for this handler, so the cast succeeds.
        b = CType(sender, System.Windows.Forms.Button)
        Debug.Print("Button " + b.Tag.ToString + " wurde gedrückt")
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Index 2 is the left field of the second row.
        Debug.Print(txtBox(2).Text)

    End Sub
End Class
