/*
 * Holds one decoded 88-byte bus record; the constructor only allocates the two-byte
 * extended_mode_ex array.
 */
namespace FenmeTix.NET
{
	/// <summary>
	/// Description of BUSLINE.
	/// </summary>
	public class BUSLINE
	{
		public uint capabilities;
		public uint capabilities2;
		public uint capabilities3;
		public uint capabilities4;
		
		public string name;
		public string version;

		public byte extended_mode;
		public byte extended_mode2;
		public byte[] extended_mode_ex;

		public BUSLINE()
		{
			extended_mode_ex = new byte[2];
		}
	}
}
