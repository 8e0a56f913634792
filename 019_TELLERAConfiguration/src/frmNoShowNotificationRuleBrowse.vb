Public Class frmNoShowNotificationRuleBrowse
    Inherits frmGroupNotificationRuleBrowse

    Public Sub New()
        MyBase.New()

        'Windows Form Designer에서 이 호출이 필요합니다.
        InitializeComponent()

        ' Set after InitializeComponent so the inherited rule browse shows no-show rules.
        MyBase.RuleMode = Common.Constants.GroupNotificationRuleMode.NoShowNotification
    End Sub

End Class
