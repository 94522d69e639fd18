/*
 * Two mode-command packet builders that share a layout. After the common header come two
 * remote/command name pairs of 80 and 20 bytes, at 12, 92, 112 and 192. Then come a 32-bit target
 * mask at 212, extmode at 216, extmode_2 at 217 and a 6-byte wake MAC at 218. MODECOMMANDEX3
 * extends this to 270 bytes with two extmode blocks plus status-input and RS-232 blocks.
 * MODECOMMANDEX ends at 238 bytes. The value constructors also turn a MAC string into the six
 * wake-up bytes.
 */
using System;

namespace FenmeTix.NET
{
    public class MODECOMMANDEX3 : FenmeTixCommand
    {
        public string hotremote;
        public string hotcommand;
        public string hotremote_2;
        public string hotcommand_2;
        public uint targetmask;

        public byte extmode;
        public byte extmode_2;
        public byte[] wakeup_mac;

        public byte[] extmode_ex;
        public byte[] extmode_ex2;
        public byte[] rs232_mode;
        public byte[] status_input;

        public MODECOMMANDEX3(byte netcommand) : base(netcommand)
        {
            wakeup_mac = new byte[6];
            extmode_ex = new byte[8];
            extmode_ex2 = new byte[8];
            rs232_mode = new byte[16];
            status_input = new byte[14];
            size = 270;


        }

        /// <summary>
        /// Array arguments replace the default arrays by reference, and toByte copies each whole
        /// array at a fixed offset. They must therefore be non-null and keep the default lengths
        /// (8, 8, 16, 14) to preserve the 270-byte layout.
        /// </summary>
        public MODECOMMANDEX3(byte netcommand, uint lngMask, byte mode_v, byte extmode_v, uint address_v, byte extmode2_v, byte[] extmode_ex_v, string hotrem, string hotcom, string hotrem2, string hotcom2, string wakemac, byte[] extmode_ex2_v, byte[] rs232_mode_v, byte[] status_input_v)
            : base(netcommand)
        {
            wakeup_mac = new byte[6];
            extmode_ex = new byte[8];
            extmode_ex2 = new byte[8];
            rs232_mode = new byte[16];
            status_input = new byte[14];
            size = 270;

            this.mode = mode_v;
            this.extmode = extmode_v;
            this.extmode_2 = extmode2_v;
            this.extmode_ex = extmode_ex_v;
            this.extmode_ex2 = extmode_ex2_v;
            this.rs232_mode = rs232_mode_v;
            this.status_input = status_input_v;
            this.targetmask = lngMask;
            this.adress = address_v;

            this.hotremote = hotrem;
            this.hotcommand = hotcom;
            this.hotremote_2 = hotrem2;
            this.hotcommand_2 = hotcom2;

            // Colon, dot and hyphen separators are dropped and six hex pairs are read, so
            // "00-1A-2B-3C-4D-5E" becomes bytes 0x00, 0x1A … 0x5E. A null string throws on
            // Replace, fewer than 12 digits throw from Substring, and non-hex text throws from
            // Convert.ToByte. An empty string gives six zero bytes.
            if (wakemac != "")
            {
                wakemac = wakemac.Replace(":", "");
                wakemac = wakemac.Replace(".", "");
                wakemac = wakemac.Replace("-", "");
                for (int i = 0; i <= 5; i++)
                {
                    wakeup_mac[i] = Convert.ToByte(wakemac.Substring(i * 2, 2), 16);
                }
            }
            else
            {
                wakeup_mac[0] = 0;
                wakeup_mac[1] = 0;
                wakeup_mac[2] = 0;
                wakeup_mac[3] = 0;
                wakeup_mac[4] = 0;
                wakeup_mac[5] = 0;
            }
        }

        public override byte[] toByte()
        {
            // The 270 bytes are 212 for the header and names, 4 for the mask, 2 extmode bytes, 6
            // for the MAC, two 8-byte extmode blocks, 14 for status input and 16 for RS-232 mode.
            byte[] bData = new byte[8 + 4 + 80 + 20 + 80 + 20 + 4 + 2 + 6 + 8 + 8 + 14 + 16];

            bData[0] = netcommand;
            bData[1] = mode;

            toByteArray(bData, 2, this.timeout);
            toByteArray(bData, 4, this.adress);

            toByteArray(bData, 8, this.protocol_version);

            toByteArray(bData, 12, this.hotremote, 80);
            toByteArray(bData, 12 + 80, this.hotcommand, 20);
            toByteArray(bData, 12 + 80 + 20, this.hotremote_2, 80);
            toByteArray(bData, 12 + 80 + 20 + 80, this.hotcommand_2, 20);

            toByteArray(bData, (12 + 80 + 20 + 80 + 20), this.targetmask);

            bData[(12 + 80 + 20 + 80 + 20 + 4)] = this.extmode;
            bData[(12 + 80 + 20 + 80 + 20 + 5)] = this.extmode_2;

            this.wakeup_mac.CopyTo(bData, 12 + 80 + 20 + 80 + 20 + 6);
            this.extmode_ex.CopyTo(bData, 12 + 80 + 20 + 80 + 20 + 6 + 6);
            this.extmode_ex2.CopyTo(bData, 12 + 80 + 20 + 80 + 20 + 6 + 6 + 8);
            // status_input (240–253) is placed before rs232_mode (254–269), the reverse of their
            // declaration order, and these offsets define the packet layout.
            this.status_input.CopyTo(bData, 12 + 80 + 20 + 80 + 20 + 6 + 6 + 8 + 8);
            this.rs232_mode.CopyTo(bData, 12 + 80 + 20 + 80 + 20 + 6 + 6 + 8 + 8 + 14);
            return (bData);
        }
    }


	public class MODECOMMANDEX : FenmeTixCommand
    {
		public string hotremote;
		public string hotcommand;
		public string hotremote_2;
		public string hotcommand_2;
		public uint targetmask;

		public byte extmode;
		public byte extmode_2;
		public byte[] wakeup_mac;

		public byte[] extmode_ex;

		public MODECOMMANDEX(byte netcommand) : base(netcommand)
        {
			wakeup_mac=new byte[6];
			extmode_ex=new byte[8];

            // The 238 bytes hold the same fields through the MAC, then 8 bytes of extmode_ex at
            // 224. Bytes 232–237 are never written and stay zero.
            this.size = 8 + 4 + 80 + 20 + 80 + 20 + 4 + 14 + 8;
		}

		public MODECOMMANDEX(byte netcommand, uint lngMask, byte mode_v, byte extmode_v, uint address_v, byte extmode2_v, byte[] extmode_ex_v, string hotrem, string hotcom, string hotrem2, string hotcom2, string wakemac) : base(netcommand)
		{
			wakeup_mac=new byte[6];
			extmode_ex=new byte[8];

			this.size=8+4+80+20+80+20+4+14+8;

			this.mode=mode_v;
			this.extmode=extmode_v;
			this.extmode_2 = extmode2_v;
			this.extmode_ex=extmode_ex_v;
			this.targetmask=lngMask;
			this.adress=address_v;

			this.hotremote=hotrem;
			this.hotcommand=hotcom;
			this.hotremote_2=hotrem2;
			this.hotcommand_2=hotcom2;

			// MAC parsing works as in MODECOMMANDEX3: separators are removed, six hex pairs are
			// converted, and an empty string gives zeros.
			if (wakemac!="")
			{
				wakemac=wakemac.Replace(":", "");
				wakemac=wakemac.Replace(".", "");
				wakemac=wakemac.Replace("-", "");
				for (int i=0; i<=5; i++)
				{
					wakeup_mac[i]=Convert.ToByte(wakemac.Substring(i*2, 2), 16);
				}
			}
			else
			{
				wakeup_mac[0]=0;
				wakeup_mac[1]=0;
				wakeup_mac[2]=0;
				wakeup_mac[3]=0;
				wakeup_mac[4]=0;
				wakeup_mac[5]=0;
			}	
		}

        public override byte[] toByte()
        {
			byte[] bData=new byte[8+4+80+20+80+20+4+14+8];

			bData[0]=netcommand;
			bData[1]=mode;

			toByteArray(bData, 2, this.timeout);
			toByteArray(bData, 4, this.adress);

			toByteArray(bData, 8, this.protocol_version);

			toByteArray(bData, 12, this.hotremote, 80);
			toByteArray(bData, 12+80, this.hotcommand, 20);
			toByteArray(bData, 12+80+20, this.hotremote_2, 80);
			toByteArray(bData, 12+80+20+80, this.hotcommand_2, 20);

			toByteArray(bData, (12+80+20+80+20), this.targetmask);

			bData[(12+80+20+80+20+4)]=this.extmode;
			bData[(12+80+20+80+20+5)]=this.extmode_2;
			this.wakeup_mac.CopyTo(bData, 12+80+20+80+20+6);
			this.extmode_ex.CopyTo(bData, 12+80+20+80+20+6+6);

			return(bData);

        }
    }
}
