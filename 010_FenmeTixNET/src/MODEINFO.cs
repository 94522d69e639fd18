/*
 * Allocates a 16-by-count grid of empty MODELINEEX entries and a count-length device address
 * array.
 */
namespace FenmeTix.NET
{
	/// <summary>
	/// Description of MODEINFO.
	/// </summary>
	public class MODEINFO
	{
		public MODELINEEX[,] stat;
		public byte[] devadr;
		public ushort count;
		
		public MODEINFO(int count)
		{
			devadr = new byte[count];
			stat = new MODELINEEX[16,count];
			for (int i=0; i <= 15; i++)
			{
				for (int j=0; j < count; j++)
				{
					stat[i,j] = new MODELINEEX();
				}
			}
		}
	}
}
