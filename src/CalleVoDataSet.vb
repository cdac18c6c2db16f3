''' <summary>
''' The typed DataSet of the hi-score database: the Scores table that ScoresTableAdapter fills.
''' </summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code")>
Partial Public Class CalleVoDataSet
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' The only table; the constructor adds this same instance to Tables, so the Scores property
    ''' and the DataSet's Tables collection always hold one shared table.
    ''' </summary>
    Private ReadOnly tableScores As New ScoresDataTable

    Public Sub New()
        MyBase.New("CalleVoDataSet")
        Me.Tables.Add(Me.tableScores)
    End Sub

    Public ReadOnly Property Scores() As ScoresDataTable
        Get
            Return Me.tableScores
        End Get
    End Property

    Partial Public Class ScoresDataTable
        Inherits Global.System.Data.DataTable

        Public Sub New()
            MyBase.New("Scores")
            ' A fill matches incoming columns to these by name, so they must keep the Scores
            ' names; rows inserted without a ScoreDate leave that column empty.
            Me.Columns.Add("Name", GetType(String))
            Me.Columns.Add("Score", GetType(Integer))
            Me.Columns.Add("ScoreDate", GetType(Date))
        End Sub
    End Class
End Class
