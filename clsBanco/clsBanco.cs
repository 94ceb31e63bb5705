using System;
using System.Configuration;
using System.Data;
using System.Data.SqlClient;

public class clsBanco
{
	// Both connection strings come from the program's configuration file (connectionStrings).
	private string stringConexao = ConfigurationManager.ConnectionStrings["CALDAVIO"].ConnectionString;
	

	/// <summary>
	/// Returns an already opened connection to the CALDAVIO catalog; the caller must close it.
	/// </summary>
	public SqlConnection AbreBanco()
	{
		SqlConnection Conn = new SqlConnection();


		Conn.ConnectionString = stringConexao;

		Conn.Open();

		return Conn;
	}


	/// <summary>
	/// Same as AbreBanco, but on the server's master catalog.
	/// </summary>
	public SqlConnection AbreBancoMaster()
	{
		SqlConnection Conn = new SqlConnection();


		Conn.ConnectionString = ConfigurationManager.ConnectionStrings["master"].ConnectionString;

		Conn.Open();

		return Conn;
	}



	private void FechaBanco(SqlConnection Conn)
	{
		// Close and Dispose run only for an open connection; one whose Open threw is left as it
		// is.
		if (Conn.State == ConnectionState.Open)
		{
			Conn.Close();
			Conn.Dispose();
		}
	}


	public void ExecutaComando(string strQuery, params SqlParameter[] parametros)
	{
		SqlConnection Conn = new SqlConnection();
		try
		{
			Conn = AbreBanco();

			SqlCommand cmd = new SqlCommand();

			cmd.CommandText = strQuery;
			cmd.CommandType = System.Data.CommandType.Text;
			cmd.Connection = Conn;
			cmd.Parameters.AddRange(parametros);

			cmd.ExecuteNonQuery();

		}
		finally
		{
			FechaBanco(Conn);
		}
	}


	public DataSet RetornaDataSet(string strQuery, params SqlParameter[] parametros)
	{
		SqlConnection Conn = new SqlConnection();

		try
		{
			Conn = AbreBanco();

			SqlCommand cmd = new SqlCommand();

			cmd.CommandText = strQuery;
			cmd.CommandType = System.Data.CommandType.Text;
			cmd.Connection = Conn;
			cmd.Parameters.AddRange(parametros);

			SqlDataAdapter da = new SqlDataAdapter();
			DataSet dataSet = new DataSet();

			da.SelectCommand = cmd;
			// Fill loads every row into memory first, so the data set stays readable after the
			// finally block closes the connection.
			da.Fill(dataSet);

			return dataSet;
		}
		catch (System.Exception Ex)
		{
			throw Ex;
		}

		finally
		{
			FechaBanco(Conn);
		}

	}

	public SqlDataReader RetornaDataReader(string strQuery, params SqlParameter[] parametros)
	{
		SqlConnection Conn = new SqlConnection();

		try
		{
			Conn = AbreBanco();

			SqlCommand cmd = new SqlCommand();

			cmd.CommandText = strQuery;
			cmd.CommandType = System.Data.CommandType.Text;
			cmd.Connection = Conn;
			cmd.Parameters.AddRange(parametros);


			SqlDataReader dataReader;

			// The reader still needs its open connection, so the connection is not closed here;
			// closing the reader closes the connection too.
			dataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection);

			return dataReader;


		}
		catch (System.Exception Ex)
		{
			FechaBanco(Conn);
			throw Ex;
		}

	}


	public SqlDataReader RetornaDataReaderMaster(string strQuery, params SqlParameter[] parametros)
	{
		SqlConnection Conn = new SqlConnection();

		try
		{
			Conn = AbreBancoMaster();

			SqlCommand cmd = new SqlCommand();

			cmd.CommandText = strQuery;
			cmd.CommandType = System.Data.CommandType.Text;
			cmd.Connection = Conn;
			cmd.Parameters.AddRange(parametros);


			SqlDataReader dataReader;

			// The reader returned from the master catalog likewise keeps its connection open until
			// the caller closes the reader.
			dataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection);

			return dataReader;


		}
		catch (System.Exception Ex)
		{
			FechaBanco(Conn);
			throw Ex;
		}

	}

}
