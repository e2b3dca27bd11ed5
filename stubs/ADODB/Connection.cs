// Stand-in for the ADO (ADODB) COM library: a connection, keeping its connection string.
namespace ADODB
{
	public class Connection
	{
		public string ConnectionString { get; set; }
	}
}
