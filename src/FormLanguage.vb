' A language picker that builds one button for each language that has a message file, arranged in
' a grid of LanguageColNum columns. The form then resizes itself around the grid and centers
' itself over FormMain. Clicking a button stores the choice in SetData and the init file, reloads
' the message file and refreshes the captions and fonts. SetData must be assigned before the form
' is shown, because the load path reads it without a Nothing check.
Imports System.Drawing
Imports System.Windows.Forms

Public Class FormLanguage
  Private Const V_INTERVAL As Integer = 6
  Private Const H_INTERVAL As Integer = 20

  ''' <summary>
  ''' These entries are replaced by ReDim in SetControlToTable. Until then they are all Nothing,
  ''' which is why SetLanguage checks each element.
  ''' </summary>
  Private m_BtnLanguage(6) As Button

  Private m_SelectBackColor As System.Drawing.Color = Color.FromArgb(0, 0, &HCC)
  Private m_NonSelectBackColor As System.Drawing.Color = Color.FromArgb(51, 51, 51)

  Private m_FormLoad As Boolean = True

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        ModuleCommon.InitFormControls(Me)

    End Sub

  ''' <summary>
  ''' SetLanguage runs first so that ButtonLanguage1 already has its bold font when
  ''' SetControlToTable copies it to the new buttons. SetLanguageName and InitLanguageButton then
  ''' need those buttons to exist.
  ''' </summary>
  Private Sub FormLanguage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    m_FormLoad = True

    SetLanguage()
    SetControlToTable()
    SetLanguageName()
    InitLanguageButton()

    m_FormLoad = False
  End Sub

  Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
    Logger.Debug("")
    Me.Close()
  End Sub

  ''' <summary>
  ''' Buttons are filled in order with the languages whose file exists, so button n takes the n-th
  ''' such language. Tag keeps the index into LanguageInfo, not the button index. For example, if
  ''' only languages 0 and 2 exist, button 1 gets the Tag 2.
  ''' </summary>
  Private Sub SetLanguageName()
    Dim btnLangIdx As Integer = 0
    For langIdx As Integer = 0 To LanguageNum - 1
      If LanguageInfo(langIdx).FileExist Then
        m_BtnLanguage(btnLangIdx).Text = LanguageInfo(langIdx).Name
        m_BtnLanguage(btnLangIdx).Tag = langIdx

        btnLangIdx += 1
      End If
    Next
  End Sub

  ''' <summary>
  ''' Every generated language button shares this handler through AddHandler. The handler returns
  ''' early if no SetData has been assigned or if the language already selected is clicked again.
  ''' </summary>
  Private Sub ButtonLanguage1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonLanguage1.Click
    If m_SetData Is Nothing Then
      Return
    End If

    Dim clickedBtn As Button = CType(sender, Button)

    Dim idx As Integer
    Dim selectLanguageIdx As Integer = CInt(clickedBtn.Tag)
    idx = 0

    Logger.Debug(clickedBtn.Text)

    If m_SetData.SelectLanguageIdx = selectLanguageIdx Then
      Return
    End If

    m_SetData.SelectLanguageIdx = selectLanguageIdx
    ' The chosen language is also the language of the next start.
    WriteInitValue(INIT_KEY_LANGUAGE_SELECT_NO, CStr(selectLanguageIdx))

    ' All buttons are recolored by comparing each Tag with the chosen LanguageInfo index, so only
    ' the clicked language is highlighted.
    For idx = 0 To m_BtnLanguage.Length - 1
      If m_BtnLanguage(idx).Tag = selectLanguageIdx Then
        m_BtnLanguage(idx).BackColor = m_SelectBackColor
      Else
        m_BtnLanguage(idx).BackColor = m_NonSelectBackColor
      End If
    Next

    'メッセージファイル読み込み
    MsgFileRead(LanguageInfo(m_SetData.SelectLanguageIdx))
    '言語設定の更新
    SetLanguage()
    '画面表示更新
    SetLanguageToDisplay()
  End Sub

  ''' <summary>
  ''' The grid wraps to a new row whenever i is a multiple of LanguageColNum. For example, with Left
  ''' 10, Width 100, three columns and five languages, the x positions are 10, 130, 250, 10 and 130.
  ''' That makes max_col_width 250, so the grid's right edge is 350. The form adds Left again as a
  ''' right margin, plus the frame borders.
  ''' </summary>
  Private Sub SetControlToTable()
    Dim i As Integer, cur_x As Integer, cur_y As Integer
    Dim tableRow As Integer = LanguageInfoValidCount
    Dim cur_col_width As Integer = ButtonLanguage1.Left
    Dim cur_row_width As Integer = ButtonLanguage1.Top
    Dim max_col_width As Integer = cur_col_width
    Dim max_row_width As Integer = cur_row_width

    Dim totalWidth As Integer = SystemInformation.FrameBorderSize.Width * 2
    Dim totalHeight As Integer = SystemInformation.FrameBorderSize.Height * 2 + SystemInformation.CaptionHeight
    ' These margins are measured before the form is resized, so the Close button keeps its
    ' original distance from the bottom-right corner.
    Dim margineRight As Integer = Me.ClientRectangle.Right - ButtonClose.Right
    Dim margine_bottom As Integer = Me.ClientRectangle.Bottom - ButtonClose.Bottom

    ReDim m_BtnLanguage(tableRow - 1)
    m_BtnLanguage(0) = ButtonLanguage1
    cur_col_width = cur_col_width + ButtonLanguage1.Width + H_INTERVAL

    For i = 1 To tableRow - 1
      If i Mod LanguageColNum = 0 Then
        cur_row_width = cur_row_width + ButtonLanguage1.Height + V_INTERVAL

        cur_col_width = ButtonLanguage1.Left
      End If

      m_BtnLanguage(i) = New Button
      m_BtnLanguage(i).AutoEllipsis = ButtonLanguage1.AutoEllipsis
      m_BtnLanguage(i).BackColor = ButtonLanguage1.BackColor
      m_BtnLanguage(i).Cursor = ButtonLanguage1.Cursor
      m_BtnLanguage(i).FlatStyle = ButtonLanguage1.FlatStyle
      m_BtnLanguage(i).Font = ButtonLanguage1.Font
      m_BtnLanguage(i).ForeColor = ButtonLanguage1.ForeColor
      m_BtnLanguage(i).Location = New Point(cur_col_width, cur_row_width)
      m_BtnLanguage(i).Name = "ButtonLanguage" & CStr(i + 1)
      m_BtnLanguage(i).Size = ButtonLanguage1.Size
      m_BtnLanguage(i).TabIndex = i + 1
      m_BtnLanguage(i).UseVisualStyleBackColor = ButtonLanguage1.UseVisualStyleBackColor
      AddHandler m_BtnLanguage(i).Click, AddressOf ButtonLanguage1_Click
      Me.Controls.Add(m_BtnLanguage(i))

      If max_col_width < cur_col_width Then
        max_col_width = cur_col_width
      End If

      If max_row_width < cur_row_width Then
        max_row_width = cur_row_width
      End If

      cur_col_width = cur_col_width + ButtonLanguage1.Width + H_INTERVAL
    Next

    totalWidth += max_col_width + ButtonLanguage1.Width + ButtonLanguage1.Left
    ' The height is made of the lowest button row, a 12-pixel gap, the Close button and its
    ' original bottom margin.
    totalHeight += max_row_width + ButtonLanguage1.Height + 12 + ButtonClose.Height + margine_bottom

    Me.Width = totalWidth
    Me.Height = totalHeight

    ButtonClose.Left = Me.ClientRectangle.Right - (ButtonClose.Width + margineRight)
    ButtonClose.Top = Me.ClientRectangle.Bottom - (ButtonClose.Height + margine_bottom)
    ButtonClose.TabIndex = tableRow + 1

    ' The form is centered over the main form's bounds.
    Me.Left = My.Forms.FormMain.Left + (My.Forms.FormMain.Width - Me.Width) / 2
    Me.Top = My.Forms.FormMain.Top + (My.Forms.FormMain.Height - Me.Height) / 2
  End Sub

  ''' <summary>
  ''' The button for the current language is highlighted and given focus. This reads m_SetData
  ''' directly, so SetData must already be set when the form loads.
  ''' </summary>
  Private Sub InitLanguageButton()
    Dim btnLangIdx As Integer = 0
    For langIdx As Integer = 0 To LanguageNum - 1
      If LanguageInfo(langIdx).FileExist Then
        If langIdx = m_SetData.SelectLanguageIdx Then
          m_BtnLanguage(btnLangIdx).BackColor = m_SelectBackColor
          m_BtnLanguage(btnLangIdx).Select()
        Else
          m_BtnLanguage(btnLangIdx).BackColor = m_NonSelectBackColor
        End If
        btnLangIdx += 1
      End If
    Next
  End Sub

  Public Sub SetLanguage()
        Me.Text = ClsLanguage.FormLanguage
        LabelLanguage.Text = ClsLanguage.LabelLanguage
        ButtonClose.Text = ClsLanguage.ButtonClose

        Me.Font = ClsLanguage.Font9
        LabelLanguage.Font = ClsLanguage.Font12Bold
        ButtonLanguage1.Font = ClsLanguage.Font11Bold

        ' Dynamic buttons also get the new font when the language changes. The Nothing check
        ' covers the first call, made before the buttons exist.
        For i As Integer = 0 To m_BtnLanguage.Length - 1
            If Not m_BtnLanguage(i) Is Nothing Then
                m_BtnLanguage(i).Font = ClsLanguage.Font11Bold
            End If
        Next
        ButtonClose.Font = ClsLanguage.Font9Bold
    End Sub

  Public Property SetData() As ClassSetData
    Get
      Return m_SetData
    End Get
    Set(ByVal ClassSetData As ClassSetData)
      m_SetData = ClassSetData
    End Set
  End Property

  Private m_SetData As ClassSetData
End Class
