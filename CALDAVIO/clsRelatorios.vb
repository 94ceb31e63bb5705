' Builds one report query that links companies to the products in their projects and hands back an
' open data reader over the result.
Imports clsBanco

Public Class clsRelatorios


    ''' <summary>
    ''' The inner joins keep only companies whose projects have detail rows. TIPO comes from a
    ''' per-row subquery and is NULL when no type matches. The reader is returned unread, so the
    ''' caller must read it and close it.
    ''' </summary>
    Public Function SelectEmpresaContatoEquipamentos() As SqlClient.SqlDataReader
        Dim objBanco As New clsBanco
        Dim Reader As SqlClient.SqlDataReader
        Dim strSql As String = "SELECT "
        strSql += "E.NOME_EMP"
        strSql += ",E.CONTATOFATUR_EMP"
        strSql += ",E.TELEFONEFATUR_EMP"
        strSql += ",P.NOME_PROD"
        strSql += ",(SELECT T.NOME_TIPO FROM TBL_TIPO AS T WHERE T.CODIGO_TIPO = PR.CODIGO_TIPO ) AS TIPO"
        strSql += " FROM  TBL_EMPRESA AS E "
        strSql += " INNER JOIN TBL_PROJETO AS PR"
        strSql += " ON E.CODIGO_EMP = PR.CODIGO_EMP"
        strSql += " INNER JOIN TBL_DETALHEPROJETO AS D"
        strSql += " ON D.CODIGO_PROJ = PR.CODIGO_PROJ"
        strSql += " INNER JOIN TBL_PRODUTO AS P"
        strSql += " ON P.CODIGO_PROD = D.CODIGO_PROD"

        Reader = objBanco.RetornaDataReader(strSql.ToString)
        Return Reader
    End Function

End Class
