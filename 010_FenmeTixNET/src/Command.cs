/*
 * Base class for command packets, laid out as raw byte arrays. Derived classes supply size and
 * implement toByte. getByteArray allocates a buffer of size bytes and writes netcommand and mode
 * into bytes 0 and 1. The toByteArray overloads then copy integers or ASCII text into that buffer
 * at a given offset.
 */
using System;
using System.Text;

namespace FenmeTix.NET
{
	public abstract class Command
	{
		/// <summary>
		/// getByteArray writes one of these codes into byte 0. The values skip from 37 to 54.
		/// </summary>
		public const byte SEND =1;
		public const byte LRNREM =2;
		public const byte LRNTIM =3;
		public const byte LRNCOM =4;
		public const byte CLOSE =5;
		public const byte STATUS =6;
		public const byte RESEND =7;
		public const byte LRNRAW =8;
		public const byte LRNRPT =9;
		public const byte LRNTOG =10;
		public const byte SETSTAT =11;
		public const byte LRNLONG =12;
		public const byte LRNRAWRPT =13;
		public const byte RELOAD = 14;
		public const byte LCD = 15;
		public const byte LEARNSTAT = 16;
		public const byte TEMP = 17;
		public const byte GETREMOTES = 18;
		public const byte GETCOMMANDS = 19;
		public const byte STORETRANS = 20;
		public const byte LOADTRANS = 21;
		public const byte SAVETRANS = 22;
        public const byte FLASHTRANS = 23;
        public const byte FUNCTIONS = 24;
        public const byte TESTCOM = 25;
		public const byte LONGSEND = 26;
		public const byte SHUTDOWN = 27; 
		public const byte SENDCCF = 28;
		public const byte LCDINIT = 29;
		public const byte SETSWITCH = 30;
        public const byte STATUSEX = 31;
        public const byte RESET = 32;
        public const byte DEVICEDATA = 33;
        public const byte STARTCLOCK = 34;
        public const byte LCDSTATUS = 35;
		public const byte FUNCTIONEX = 36;
		public const byte MCE_CHARS = 37;
		public const byte SENDCCFSTR = 54;
		public const byte COMMAND_LEARNDIRECT = 55;
		public const byte COMMAND_DELETEREM = 59;
        
        public byte netcommand;
		public byte mode;
		public ushort timeout;
		public uint adress;
		public int protocol_version;

		/// <summary>
		/// Nothing here assigns this, so it stays 0 unless a derived class sets it. getByteArray
		/// needs at least 2, or writing c[1] throws.
		/// </summary>
		protected int size;
		

		
		
		public abstract byte[] toByte();

		public Command(byte netcommand)
		{

			this.netcommand=netcommand;
			// This default is never written to the buffer by any code shown here.
			protocol_version=210;
			mode=0;
			timeout=0;
			adress=0;
		}
		public int Size
		{
			get
			{
				return size;
			}
		}
		protected byte[] getByteArray()
		{
			byte[] c=new byte[size];
			c[0]=netcommand;
			c[1]=mode;
			return c;
		}

		protected void toByteArray(byte [] dest,int off, int sourc)
		{
			// BitConverter uses host byte order. On a little-endian host, 0x01020304 lands as 04
			// 03 02 01. The caller must leave four bytes of room from off.
			byte [] b=BitConverter.GetBytes(sourc);
			for(int i=0;i<b.Length;i++)
			{
				dest[off+i]=b[i];
			}
		}

		protected void toByteArray(byte [] dest,int off, uint sourc)
		{
			byte [] b=BitConverter.GetBytes(sourc);
			for(int i=0;i<b.Length;i++)
			{
				dest[off+i]=b[i];
			}
		}

		protected void toByteArray(byte [] dest,int off, string sourc)
		{
			// Characters outside ASCII become '?'. No length or terminator is written, so dest
			// needs room for the whole string.
			ASCIIEncoding s=new ASCIIEncoding();
			byte [] b=s.GetBytes(sourc);
			for(int i=0;i<b.Length;i++)
			{
				dest[off+i]=b[i];
			}
		}
		protected void toByteArray(byte [] dest,int off, ushort sourc)
		{
			// This writes two bytes, in host byte order.
			byte [] b=BitConverter.GetBytes(sourc);
			for(int i=0;i<b.Length;i++)
			{
				dest[off+i]=b[i];
			}
		}
	}
}
