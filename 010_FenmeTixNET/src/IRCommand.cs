using System;

namespace FenmeTix.NET {
	public abstract class FenmeTixCommand {

	// Command Values

    public const byte SEND        = 0x01;      /* Send Infracode */
    public const byte LRNREM      = 0x02;      /* Learn Code Remote */
    public const byte LRNTIM      = 0x03;      /* Set Timing */
    public const byte LRNCOM      = 0x04;      /* Learn Command */
    public const byte CLOSE       = 0x05;      /* Close Connection */
    public const byte STATUS      = 0x06;      /* Status Request */
    public const byte RESEND      = 0x07;      /* Repeat last Command */
    public const byte LRNRAW      = 0x08;      /* Learn Raw Infracode */
    public const byte LRNRPT      = 0x09;      /* Learn Repeat Preamble Toggle Bit */
    public const byte LRNTOG      = 0x0A;      /* Learn Repeat Preamble alternating */
    public const byte SETSTAT     = 0x0B;      /* Set device mode */
    public const byte LRNLONG     = 0x0C;      /* Learn Longpattern */
    public const byte LRNRAWRPT   = 0x0D;      /* Learn Raw Code No Repeat */
    public const byte RELOAD      = 0x0E;      /* LCD reload */
    public const byte LCD         = 0x0F;      /* set LCD icons */
    public const byte LEARNSTAT   = 0x10;      /* Learn Code Status Request */
    public const byte TEMP        = 0x11;      /* Temperature                        */ 
    public const byte GETREMOTES  = 0x12;      /* Get Remote List */
    public const byte GETCOMMANDS = 0x13;      /* Get Command List */
    public const byte STORETRANS  = 0x14;      /* Store Translate Command */
    public const byte LOADTRANS   = 0x15;      /* Load Translate Command */
    public const byte SAVETRANS   = 0x16;      /* Save Translate Command */
    public const byte FLASHTRANS  = 0x17;      /* Save Translate Command (Flash) */
    public const byte FUNCTIONS   = 0x18;      /* Get a list of function names      */
	public const byte TESTCOM     = 0x19;      /* Test communication medium */
    public const byte LONGSEND    = 0x1A;      /* Sen long Infracode command */
    public const byte SHUTDOWN    = 0x1B;      /* Shutdown device */
    public const byte SENDCCF     = 0x1C;      /* Send CCF Code */
    public const byte LCDINIT     = 0x1D;      /* Init LCD */
    public const byte SETSWITCH   = 0x1E;      /* Set Switch Value (Macro Parameter, Time Event) */
    public const byte STATUSEX    = 0x1F;      /* Status with Switch Values */
    public const byte RESET       = 0x20;      /* Reset */
    public const byte DEVICEDATA  = 0x21;      /* Directory of all IR- Commands of a device */
    public const byte STARTCLOCK  = 0x22;      /* Starts a time server */
    public const byte LCDSTATUS   = 0x23;		  /* Shows LCD-Controller-status */
    public const byte FUNCTIONEX  = 0x24;      /* Get a list of general and device specific functions   */
    public const byte MCE_CHARS   = 0x25;      /* Ok, Cancel and other Return-Characters */
    public const byte DELETECOM   = 0x28;      /* Delete command from translate table */
    public const byte SETSTAT2    = 0x2A;      /* Extended Set device mode (enable ALL channels) */
    public const byte STATUSEXN   = 0x2B;      /* Extended Status with device mode avaliable channels */
    public const byte STOREIRDB   = 0x2E;      /* Store Translate Command to IRDB.TXT    */
    public const byte FLASHIRDB   = 0x2F;      /* flash IRDB.TXT in internal or external Serial Flash Memory (Bank 3) */
    public const byte SAVEIRDB    = 0x30;      /* Save IRDB.TXT to global flash */
    public const byte LOADIRDB    = 0x31;      /* Load and activate IRDB.TXT */
    public const byte TRANSFILE   = 0x33; 		  /* view Translate-File*/
    public const byte IRDBFILE    = 0x34;      /* view IRDB-File */
    public const byte LISTBUS     = 0x35;      /* list units on serial bus */
    public const byte SENDCCFSTR  = 0x36;      /* Send CCF String */
    public const byte LEARNDIRECT = 0x37;      /* Learn CCF Direct */
    public const byte TESTCOMEX   = 0x38;      /* Test communication medium, extended output */
    public const byte SETSTATEX   = 0x3a;      /* Block devicemode setting during learn */
    public const byte DELETEREM   = 0x3b;      /* delete remote */
    public const byte READ_ANALOG = 0x3c;      /* read analog input */
    public const byte SEND_RS232  = 0x3d;      /* send rs232 code */
    public const byte LEARNCCF    = 0x44;      /* learn CCF */
    public const byte STATUSEX2   = 0x45;      /* extended status2 */
    public const byte SETSTATEX2  = 0x46;      /* set extended status2 */
    public const byte LEARNRS232  = 0x47;      /* learn RS232 */
    public const byte SEND_MASK   = 0x48;      /* send only specified pulse/pause */
    public const byte SSIDLIST    = 0x4a;      /* WLAN SSID list */
    public const byte WLANPARAM   = 0x4b;      /* read Flash-Params for WLAN */
    public const byte STOREWLAN   = 0x4c;      /* store Flash WLAN */
    public const byte READ_SYSPARAM = 0x4d;     /* read system parameter */
    public const byte WRITE_SYSPARAM = 0x4e;    /* write system parameter */
    public const byte LANPARAM    = 0x4f;      /* read Network-Parameter */
    public const byte LOGLEVEL    = 0x50;      /* set LogLevel */
    public const byte LEARNLINK   = 0x51;      /* learn Macro from command and parameter */
    public const byte SEND_MACRO  = 0x52;      /* send macro */
    public const byte READ_ANALOG_EX = 0x53;   /* read analog input extended form */
    public const byte MODE_NO_RECEIVE = 0x54;  /* No receive of broadcast commands */
    public const byte CLEARFLASH = 0x55;       /* clear flash bank3 */
    public const byte STATUSEX3 = 0x56;        /* extended3 status information */
    public const byte SETSTATEX3 = 0x57;       /* set extended3 status */
    public const byte SET_ANALOGLEVEL = 0x58;  /* set digital in level for analog input */
    public const byte GET_IRCODE = 0x59;       /* read IRCode for FenmeTix devices */
    public const byte SET_IRCODE = 0x5A;       /* set IRCode for FenmeTix devices */
    public const byte STATUSEX3_SHORT = 0x5B;  /* STATUS EX3 short response format */
    public const byte LISTFIRMWARE    = 0x5C;	 /* List firmware */
    public const byte FLASHFIRMWARE   = 0x5D;    /* Flashes firmware to backend */

    /// <summary>
    /// Status codes are a separate numbering from the command values above, so they overlap with
    /// command values.
    /// </summary>
    public const byte STATUS_MESSAGE       =  0x01;    /* Return FenmeTix Message */
    public const byte STATUS_TIMING        =  0x02;    /* Return Timing */
    public const byte STATUS_DEVICEMODE    =  0x03;    /* Device Mode */
    public const byte STATUS_RECEIVE       =  0x04;    /* New receive */
    public const byte STATUS_LEARN         =  0x05;    /* Answer of learn */
    public const byte STATUS_REMOTELIST    =  0x06;    /* Remote List */
    public const byte STATUS_COMMANDLIST   =  0x07;    /* Remote Command List */
    public const byte STATUS_TRANSLATE     =  0x08;    /* Answer Store Translate */
    public const byte STATUS_FUNCTION      =  0x09;    /* Functions List */  

    public const byte STATUS_DEVICEMODEEX  =  0x0A;   /* Status with Switch Values */
    public const byte STATUS_DEVICEDATA    =  0x0B;   /* INFO for directory of all IR- Commands of a device */
    public const byte STATUS_FUNCTIONEX = (byte)0x0D; /* Functions List with Dev Specific */
    public const byte STATUS_DEVICEMODEEXN  =(byte)0x0E; /* Status with Switch Values and avail. channels*/
    public const byte STATUS_IRDB          =(byte)0x0F;    /* Return IRDB Message */
    public const byte STATUS_TRANSLATIONFILE=(byte)0x10;  /* Var Type Translate-File */
    public const byte STATUS_IRDBFILE       =(byte)0x11;  /* Var Type IRDB-File   */
    public const byte STATUS_BUSLIST        =(byte)0x12;  /* Bus Devices */
    public const byte STATUS_LEARNDIRECT    =(byte)0x13;  /* Learned Data on receive Direct */
    public const byte STATUS_IRDBFLASH      =(byte)0x14;  /* IRDB ist aktualisiert*/
    public const byte STATUS_ANALOGINPUT    = (byte)0x15;  /* Analog input values */
    public const byte STATUS_DEVICEMODEEX2 = (byte)0x18; /* New Devicemode with more bytes */
    public const byte STATUS_SSIDLIST = (byte)0x19; /* SSID List */
    public const byte STATUS_WLANPARAMETER = (byte)0x1A; /* WLAN Parameter */
    public const byte STATUS_SYSPARAMETER = (byte)0x1b;  /* System parameter */
    public const byte STATUS_LANPARAMETER = (byte)0x1c;  /* LAN parameter */
    public const byte STATUS_ANALOGINPUT_EX = (byte)0x1d; /* extended read analog input, 16-Bit */
    public const byte STATUS_DEVICEMODEEX3 = (byte)0x1f; /* Extended Device mode */
    public const byte STATUS_FIRMWARELIST = (byte)0x20;	/* Firmwarelist */
    public const byte STATUS_FIRMWAREFLASH = (byte)0x21;	/* Status Firmwareflashing */
    /// <summary>
    /// Shares the value 0x01 with STATUS_MESSAGE. Which one is meant depends on the message
    /// context, not on the value alone.
    /// </summary>
    public const byte STATUS_TIMEOUT        =  0x01;    /* Broadcast Timeout */

    public byte netcommand;
    public byte mode;
    public ushort timeout;
    public uint adress;
    public int protocol_version;
    protected int size;
	
	/// <summary>
	/// Each subclass returns a buffer of exactly Size bytes, and the device expects that fixed
	/// length for the command.
	/// </summary>
	public abstract byte[] toByte();

    public FenmeTixCommand() {
      netcommand = 0x00;
      // 0xF0 is sent at offset 8 of every packet unless the caller changes it.
      protocol_version = 0xF0;
      mode = 0x00;
      timeout = 0x0000;
      adress = 0x00000000;
    }

    public FenmeTixCommand(byte netcommand) {
      this.netcommand = netcommand;
      protocol_version = 0xF0;
      mode = 0x00;
      timeout = 0x0000;
      adress = 0x00000000;
    }

    /// <summary>
    /// Fixed packet length, set by each subclass constructor.
    /// </summary>
    public int Size {
        get { 
            return size;
        }
    }
    
    /// <summary>
    /// Common header. The buffer is zero-filled, so any byte not written later stays 0 and ends the
    /// fixed-width strings. Subclasses fill offsets 2..11 with timeout (2), adress (4) and
    /// protocol_version (8).
    /// </summary>
    protected byte[] getByteArray() {
      byte[] buffer = new byte[size];
      buffer[0] = netcommand;
      buffer[1] = mode;
      return buffer;
    }

    protected byte[] IPStringToByte(string IP) {
      byte[] buf = new byte[4];
      if (IP == "")
        return buf;
      for (int i=0;i<3;i++) {
        int dot = IP.IndexOf('.');
        if (dot<1)
          return null;
        byte b = System.Convert.ToByte(IP.Substring(0, dot));
        if ((b<0)||(b>255)) 
          return null;
        buf[i] = b;
        IP = IP.Substring(dot+1);
      }
      // What is left after the third dot must be a single number. A fourth dot makes
      // Convert.ToByte throw.
      buf[3] = System.Convert.ToByte(IP);
      return buf;
    }

    /// <summary>
    /// Writes the 4 bytes of an int in host byte order, little-endian on x86. This byte order holds
    /// for every numeric field in the packets.
    /// </summary>
    protected void toByteArray(byte [] dest, int off, int sourc) {
      byte[] buffer = BitConverter.GetBytes(sourc);
      for (int i=0;i<buffer.Length;i++) {
        dest[off+i] = buffer[i];
      }
    }
        
    protected void toByteArray(byte [] dest, int off, uint sourc) {
      byte[] buffer = BitConverter.GetBytes(sourc);
      for (int i=0;i<buffer.Length;i++) {
        dest[off+i] = buffer[i];
      }
    }

    /// <summary>
    /// ASCII encoding turns any non-ASCII character into '?'. No terminator is written and no
    /// length is checked, so the caller must leave room.
    /// </summary>
    protected void toByteArray(byte [] dest, int off, string sourc) {
      System.Text.ASCIIEncoding enc = new System.Text.ASCIIEncoding();
      byte[] buffer = enc.GetBytes(sourc);
      for (int i=0;i<buffer.Length;i++)
        dest[off+i] = buffer[i];
    }

    /// <summary>
    /// Writes at most maxlen bytes. Shorter strings leave the rest of the field as it was, which is
    /// zero in a fresh buffer.
    /// </summary>
    protected void toByteArray(byte [] dest, int off, string sourc, int maxlen) {
      System.Text.ASCIIEncoding enc = new System.Text.ASCIIEncoding();
      byte[] buffer = enc.GetBytes(sourc);
      if (buffer.Length<maxlen) maxlen=buffer.Length;
      for (int i=0;i<maxlen;i++)
        dest[off+i] = buffer[i];
    }

    protected void toByteArray(byte [] dest, int off, ushort sourc) {
      byte[] buffer = BitConverter.GetBytes(sourc);
      for (int i=0;i<buffer.Length;i++) {
        dest[off+i] = buffer[i];
      }
    }
	}

  public class CCFCommand : FenmeTixCommand {
    public string ccf_data;
	public byte repeatcommand;

    public CCFCommand( byte netcommand) : base(netcommand) {
      // 1113 bytes: 12-byte header, 1100 bytes of CCF text from offset 12, and the repeat flag at
      // offset 1112.
      size = 1113; 
    }

    public override byte[] toByte() {
      byte[] buffer = getByteArray();

      buffer[2] = 0;
      buffer[3] = 0;
      this.toByteArray(buffer, 4, adress);
      this.toByteArray(buffer, 8, protocol_version);

      // 1099 characters end at offset 1110, so byte 1111 always stays zero between the string and
      // the repeat flag at 1112. This also shortens ccf_data itself, and a null ccf_data throws
      // here.
      if (ccf_data.Length > 1099)
          ccf_data = ccf_data.Substring(0, 1099);
      toByteArray(buffer, 12, ccf_data );    // CCF String

	  buffer[1112] = repeatcommand;

      return buffer;
    }
  }

  public class CCFLEARNCommand : FenmeTixCommand {
    public string remote;
    public string command;
    public string ccf;

    public CCFLEARNCommand( byte netcommand) : base(netcommand) {
       // 5512 bytes: 12-byte header, 80-byte remote name, 20-byte command name, then 5400 bytes of
       // CCF text from offset 112.
       size = 5512;
	   remote = "";
	   command = "";
       ccf = "";
    }

    public override byte[] toByte() {
      byte[] buffer = new byte[size];
      buffer[0] = netcommand;
      buffer[1] = mode;
      // This fills the header by hand, like getByteArray does, and adds the timeout.
      toByteArray(buffer, 2, timeout);
      toByteArray(buffer, 4, adress);
      toByteArray(buffer, 8, protocol_version);
      // Each string is cut to its field width. A string that fills the whole field is left with no
      // zero byte after it.
      toByteArray(buffer, 12, remote, 80);
      toByteArray(buffer, 12+80, command, 20);
      toByteArray(buffer, 112, ccf, 5400); 
      return buffer;
    }
  }

  public class CCFBinCommand : FenmeTixCommand {
    public ushort[] ccf_data;

    public CCFBinCommand( byte netcommand) : base(netcommand) {
      // 524 bytes: 12-byte header plus 256 two-byte values. More than 256 entries in ccf_data runs
      // past the buffer and throws.
      size = 524;
    }

    public override byte[] toByte() {
      int i, j;
      byte[] buffer = getByteArray();

      toByteArray(buffer, 2, timeout);
      toByteArray(buffer, 4, adress);
      toByteArray(buffer, 8, protocol_version);

      // CCF Data as Binary Codes
      j = 12;
      for (i=0;i < ccf_data.Length; i++) {
        // Each value is written in host byte order, low byte first on x86. For example, 0x006D
        // becomes 6D 00.
        toByteArray(buffer, j, ccf_data[i] );
        j += 2;
      }
      return buffer;
    }
  }

  public class StatCommand : FenmeTixCommand {

    public StatCommand( byte netcommand) : base(netcommand) {
      size = 113;
    }

    public override byte[] toByte() {
      byte[] buffer = getByteArray();
      toByteArray(buffer, 2, timeout);
      toByteArray(buffer, 4, adress);
      // A status request carries only the header. The remaining bytes up to 113 stay zero.
      toByteArray(buffer, 8, protocol_version);
      return buffer;
    }
  }

  public class NetworkCommand : FenmeTixCommand {
    public string remote;
    public string command;
    public byte   transmit_freq;
    bool binary;

    public byte[] remote_binary = new byte[80];

    public NetworkCommand( byte netcommand) : base(netcommand) {
	    remote = "";
      command = "";
      transmit_freq = 0;
      binary = false;
      size = 113;
    }
    public NetworkCommand( byte netcommand, bool bin) : base(netcommand) {
      remote = "";
      command = "";
      transmit_freq = 0;
      binary = bin;
      size = 113;
    }

    public override byte[] toByte() {
      byte[] buffer = getByteArray();
      toByteArray(buffer, 2, timeout);
      toByteArray(buffer, 4, adress);
      toByteArray(buffer, 8, protocol_version);

      // The binary form copies all 80 bytes of remote_binary unchanged. The text form writes only
      // as many bytes as the string has.
      if (binary) 
        remote_binary.CopyTo(buffer,12);
      else
        toByteArray(buffer, 12, remote);
      // There is no length limit here. A remote name longer than 80 bytes runs into the command
      // field, and a command longer than 20 bytes reaches the frequency byte at 112, which is
      // written last. A command longer than 21 bytes throws.
      toByteArray(buffer, 92, command);
      // The frequency byte sits right after the 20-byte command field, from offset 92 to 111.
      buffer[112] = transmit_freq;
      return buffer;
    }
  }

  public class MacroCommand : FenmeTixCommand {
    public string remote;
    public string command;
    public ushort pause;

    public MacroCommand( byte netcommand) : base(netcommand) {
			// 508 bytes: the 12-byte header, the 80-byte remote field and the 20-byte command
			// field, with the rest left zero.
			size = 3+1+2+2+500;
			remote = "";
			command = "";
			pause = 0;
    }

    public override byte[] toByte() {
      byte[] buffer = getByteArray();
      // The pause goes in the two bytes that other commands use for the timeout.
      toByteArray(buffer, 2, pause);
      toByteArray(buffer, 4, adress);
      toByteArray(buffer, 8, protocol_version);
      toByteArray(buffer, 12, remote);
      toByteArray(buffer, 92, command);
      return buffer;
    }
  }

  public class RS232Command : FenmeTixCommand {

    public byte len;
    public byte adr;
    public byte parameter;
    public byte[] data;

    public RS232Command( byte netcommand) : base(netcommand) {
      // 272 bytes: 12-byte header, length at 12, byte 13 left zero, adr at 14, parameter at 15,
      // and up to 256 data bytes from 16.
      size = 272;
    }

    public override byte[] toByte() {
      byte[] buffer = getByteArray();
      // The length always comes from data, so any value set on len beforehand is overwritten. For
      // 256 or more bytes the cast keeps only the low 8 bits, so 256 is stored as 0. More than 256
      // bytes throws when data is copied.
      len = (byte)data.Length;
      toByteArray(buffer, 2, timeout);
      toByteArray(buffer, 4, adress);
      toByteArray(buffer, 8, protocol_version);
      buffer[12] = len;
      buffer[14] = adr;
      buffer[15] = parameter;
      // A null data throws earlier, at data.Length.
      data.CopyTo(buffer,16);
      return buffer;
    }
  }
}
