/*
 * Builds an LCD packet on the array returned by getByteArray. Byte 2 is the LCD sub-command and
 * byte 3 is timeout cast to a byte. Address goes at 4, protocol version at 8, width and height at
 * 12 and 13, and the framebuffer from 14.
 */
using System;

namespace FenmeTix.NET
{
    public class LcdCommand : FenmeTixCommand
    {
        public const byte BACKLIGHT = 0x01;
        public const byte INIT = 0x02;
        public const byte TEXT = 0x02;
        public const byte DATA = 0x20;


        public byte lcdcommand;
        public byte wid;
        public byte hgt;

        public byte[] framebuffer;

        public LcdCommand(byte netcommand) : base(netcommand)
        {
            framebuffer = new byte[160];
            size = 214;

            
        }

        public override byte[] toByte()
        {
            byte[] pckt = getByteArray();

            pckt[2] = lcdcommand;
            pckt[3] = (byte)timeout;
            toByteArray(pckt, 4, adress);

            toByteArray(pckt, 8, protocol_version);
            pckt[12] = wid;
            pckt[13] = hgt;

            // The whole framebuffer is copied, which is 160 bytes as allocated and ends at byte
            // 174.
            framebuffer.CopyTo(pckt, 14);

            return pckt;

         }


    }


}
