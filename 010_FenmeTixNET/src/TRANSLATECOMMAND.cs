/*
 * One 136-byte translation entry, either parsed from a buffer at pos or serialised by toByte, with
 * the same offsets both ways. After the header come number (12–15), setup, type, accelerator
 * timeout and repeat (16–19), wait_timeout (20–21), remote_num and group_num (22–23), remote
 * (24–103), command (104–123), source and target masks (124–131), then multi_num, include_names,
 * io_input and io_value (132–135).
 */
using System;

namespace FenmeTix.NET
{
	public class TRANSLATECOMMAND : FenmeTixCommand
    {
		public uint number;
		public byte setup;
		public byte type;
		public byte accelerator_timeout;
		public byte accelerator_repeat;
		public short wait_timeout;
		public byte remote_num;
		public byte group_num;
		public string remote;
		public string command;
		public int source_mask;
		public int target_mask;
		public byte multi_num;
		public byte include_names;
        public byte io_input;
        public byte io_value;

        public TRANSLATECOMMAND(byte netcommand) : base(netcommand)
		{}

		public TRANSLATECOMMAND(byte[] source, int pos)
		{
			System.Text.ASCIIEncoding ASCI= new System.Text.ASCIIEncoding();
			// Reading starts at pos+12, so the first 12 bytes of each record are skipped when
			// TRANSLATEBUFFER steps pos by 136. Multi-byte values are little-endian.
			this.number=(uint)source[pos+15]*65536*256+(uint)source[pos+14]*65536+(uint)source[pos+13]*256+(uint)source[pos+12];
			this.setup=source[pos+16];
			this.type=source[pos+17];
			this.accelerator_timeout=source[pos+18];
			this.accelerator_repeat=source[pos+19];
			this.wait_timeout=(short)(source[pos+21]*256+source[pos+20]);
			this.remote_num=source[pos+22];
			this.group_num=source[pos+23];
			// Names are read at their full 80- and 20-byte widths, with no search for a zero
			// terminator, and then trimmed.
			this.remote=ASCI.GetString(source, pos+24, 80).Trim();
			this.command=ASCI.GetString(source, pos+104, 20).Trim();
			this.source_mask=source[pos+127]*65536*256+source[pos+126]*65536+source[pos+125]*256+source[pos+124];
			this.target_mask=source[pos+131]*65536*256+source[pos+130]*65536+source[pos+129]*256+source[pos+128];
			this.multi_num=source[pos+132];
			this.include_names=source[pos+133];
			this.io_input=source[pos+134];
			this.io_value=source[pos+135];
		}

		public override byte[] toByte()
        {
			// Each offset below is the running sum of the earlier field widths; for example,
			// 8+4+4+1+1+1+1+2+1+1 = 24 is where remote starts.
			byte[] bData=new byte[8 + 4 + 4 + 1 + 1 + 1 + 1 + 2 + 1 + 1 + 80 + 20 + 4 + 4 + 1 + 1 + 1 + 1];

			bData[0]=netcommand;
			bData[1]=mode;
			toByteArray(bData, 2, this.timeout);
			toByteArray(bData, 4, this.adress);
			toByteArray(bData, 8, this.protocol_version);

            toByteArray(bData, (8 + 4), this.number);
            bData[(8 + 4 + 4)] = this.setup;
            bData[(8 + 4 + 4 + 1)] = this.type;
            bData[(8 + 4 + 4 + 1 + 1)] = this.accelerator_timeout;
            bData[(8 + 4 + 4 + 1 + 1 + 1)] = this.accelerator_repeat;
            toByteArray(bData, 8 + 4 + 4 + 1 + 1 + 1 + 1, this.wait_timeout);
            bData[(8 + 4 + 4 + 1 + 1 + 1 + 1 + 2)] = this.remote_num;
            bData[(8 + 4 + 4 + 1 + 1 + 1 + 1 + 2 + 1)] = this.group_num;

            // A null name leaves its slot zero, while every other field is always written.
            if (this.remote != null)
                toByteArray(bData, (8 + 4 + 4 + 1 + 1 + 1 + 1 + 2 + 1 + 1), this.remote, 80);
            if (this.command != null)
                toByteArray(bData, (8 + 4 + 4 + 1 + 1 + 1 + 1 + 2 + 1 + 1 + 80), this.command, 20);

            toByteArray(bData, (8 + 4 + 4 + 1 + 1 + 1 + 1 + 2 + 1 + 1 + 80 + 20), this.source_mask);
            toByteArray(bData, (8 + 4 + 4 + 1 + 1 + 1 + 1 + 2 + 1 + 1 + 80 + 20 + 4), this.target_mask);

            bData[(8 + 4 + 4 + 1 + 1 + 1 + 1 + 2 + 1 + 1 + 80 + 20 + 4 + 4)] = this.multi_num;
            bData[(8 + 4 + 4 + 1 + 1 + 1 + 1 + 2 + 1 + 1 + 80 + 20 + 4 + 4 + 1)] = this.include_names;

            bData[(8 + 4 + 4 + 1 + 1 + 1 + 1 + 2 + 1 + 1 + 80 + 20 + 4 + 4 + 1 + 1)] = this.io_input;
            bData[(8 + 4 + 4 + 1 + 1 + 1 + 1 + 2 + 1 + 1 + 80 + 20 + 4 + 4 + 1 + 1 + 1)] = this.io_value;

			return(bData);
        }
    }
}
