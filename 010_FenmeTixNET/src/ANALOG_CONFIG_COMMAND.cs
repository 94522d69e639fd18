/*
 * Serialises an analog configuration command into a fixed 419-byte packet. The common header
 * (command, mode, timeout, address, protocol version) fills bytes 0–11. A 16-bit level follows at
 * 12, an off-delay byte at 14 and two 16-bit macro delays at 15 and 17. Four 80-byte remote names
 * start at 19 and four 20-byte command names at 339.
 */
using System;

namespace FenmeTix.NET
{
	public class ANALOG_CONFIG_COMMAND : FenmeTixCommand
    {
		public UInt16 level;
		public byte level_off_delay;
		public UInt16 macro_on_delay;
		public UInt16 macro_off_delay;
		public string[] remotes;
		public string[] commands;

		public ANALOG_CONFIG_COMMAND(byte netcommand) : base(netcommand)
		{
			remotes = new string[4];
			commands = new string[4];
		}

        public override byte[] toByte()
        {
			byte[] bData = new byte[8+4+2+1+2+2+4*(80+20)];

            bData[0] = netcommand;
            bData[1] = mode;
            toByteArray(bData, 2, timeout);
            toByteArray(bData, 4, adress);
            toByteArray(bData, 8, protocol_version);

            toByteArray(bData, 12, level);
            bData[14] = level_off_delay;
            toByteArray(bData, 15, macro_on_delay);
            toByteArray(bData, 17, macro_off_delay);

            // A null array or a null entry leaves its slot all zero. Slot k of remotes starts at
            // 19 + 80k, so remotes[3] begins at 259.
            if (remotes != null)
            {
                if (remotes[0] != null)
                    toByteArray(bData, 19, remotes[0], 80);
                if (remotes[1] != null)
                    toByteArray(bData, (19 + 80), remotes[1], 80);
                if (remotes[2] != null)
                    toByteArray(bData, (19 + 2 * 80), remotes[2], 80);
                if (remotes[3] != null)
					toByteArray(bData, (19 + 3 * 80), remotes[3], 80);
            }

            if (commands != null)
			{
				if (commands[0] != null)
					toByteArray(bData, (19 + 4 * 80 +0 * 20), commands[0], 20);
				if (commands[1] != null)
					toByteArray(bData, (19 + 4 * 80 +1 * 20), commands[1], 20);
				if (commands[2] != null)
					toByteArray(bData, (19 + 4 * 80 +2 * 20), commands[2], 20);
				if (commands[3] != null)
					toByteArray(bData, (19 + 4 * 80 +3 * 20), commands[3], 20);
			}

            return (bData);
        }
    }
}
