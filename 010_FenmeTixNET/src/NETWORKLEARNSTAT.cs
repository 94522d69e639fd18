using System;

namespace FenmeTix.NET
{
	// Class for a network learn state reply from a device
	public class NETWORKLEARNSTAT
    {
		/// <summary>
		/// Offsets 0-87 are fixed; the source must be at least 264 bytes long.
		/// </summary>
		public Int16 adress;
		public byte learnok;
		public byte carrier;
		public string remote;
		public Int16 num_timings;		// number of timings
		public Int16 num_commands;		// number of last received command
		public string received;			// last received comamnd
		public NETWORKLEARNSTAT(byte[] source)
		{
			System.Text.ASCIIEncoding ASCI = new System.Text.ASCIIEncoding();
			this.adress = (Int16)(source[1]*256+source[0]);
			this.learnok = source[2];
			this.carrier = source[3];
			// A fixed-width read; the zero bytes inside the field are not removed by Trim.
			this.remote = ASCI.GetString(source, 4, 80).Trim();
			this.num_timings = (Int16)(source[85]*256+source[84]);
            this.num_commands = (Int16)(source[87] * 256 + source[86]);
            this.received = ASCI.GetString(source, 88, 176).Trim();
		}
	}
}
