/*
 * Bridges a media-center host and an IR transceiver server. It registers five configuration
 * properties and connects when the host reports that the plugin has loaded. It turns received IR
 * codes into host "input" messages, forwards "fenmetix.send" messages as IR transmissions, and
 * shows music and video status on the device's LCD/VFD. OnMessage is the only entry point, and its
 * load branch must run first, because it creates the connection, the display state and the subject
 * subscriptions that later handlers rely on. Display updates go through DisplayMusic or
 * DisplayVideo, which fold message values into the shared DisplayData via SetChanged and call the
 * matching Format method only when a value changed. Every field of FenmeTixMeedio is static, so
 * this state is shared by all instances of the class.
 */
using System;
using System.Runtime.InteropServices;
using System.IO;

using FenmeTix;

namespace Meedio.NET
{
   /// <summary>
   /// Platform-invoke declaration of the Win32 MessageBox function; CharSet.Auto lets the runtime
   /// choose the ANSI or Unicode entry point, and the window handle is passed as a plain int.
   /// </summary>
   public class LibWrap
   {
      [DllImport("User32.dll", EntryPoint="MessageBox", CharSet=CharSet.Auto)] 
      public static extern int MsgBox(int hWnd, string text, string caption, uint type);
   
   }
   public class FenmeTixMeedio : IMeedioPlugin
   {
      /* Various flags and config items */
      private static string strServer;                        // Name of CalriTix host
      /// <summary>
      /// When true, IRReceived appends ":bank.address" to the key of each generated input message.
      /// </summary>
      private static bool adrflag;                            // Enable sending source address of IR command
      /// <summary>
      /// OnMessage clears this again if the device reports no usable display, which turns off all
      /// display handling and the display reset at close.
      /// </summary>
      private static bool displayflag;                        // Enable FenmeTix LCD/VFD display
      /// <summary>
      /// Controls the text log of every incoming message; SetProperties sets it to false on every
      /// call.
      /// </summary>
      private static bool debugflag;                          // For debugging
      /// <summary>
      /// When true, the input key is the trimmed raw IR data instead of remote name plus command
      /// name.
      /// </summary>
      private static bool rawflag;                            // Use raw IR data instead of remote/command names
      /// <summary>
      /// Gates both the "fenmetix.send" subscription and the forwarding check in OnMessage.
      /// </summary>
      private static bool sendflag;                            // Enable sending of IR commands


      /* Various interfaces */
      private static IMeedioSystem meediosys;                 // Access to Meedio functions
      /// <summary>
      /// Created on plugin load and set back to null on close; a non-null value is what marks the
      /// plugin as already started.
      /// </summary>
      private static FenmeTix.NET.CalriTix irt;           // CalriTix object
      /// <summary>
      /// Opened only when debugflag is set at load time, and written and closed only under the same
      /// flag.
      /// </summary>
      private static System.IO.StreamWriter  sw;              // For debugging
      /// <summary>
      /// Created only when a usable display is found, so every path that touches it is guarded by
      /// displayflag.
      /// </summary>
      private static DisplayData disp;                        // Display data
      /// <summary>
      /// Filled from GetLCDInfo at load; its numcol, advanced_lcd and clockflag fields decide
      /// whether the display is used, which layout is drawn and how the device is left at close.
      /// </summary>
      private static FenmeTix.NET.NETWORKLCDSTAT lcdinfo;      // LCD/VFD info

      /// <summary>
      /// Describes one configuration property for each index from 1 to 5 and returns false for any
      /// other index. Each Name must match the key read back in SetProperties, because renaming
      /// only one side breaks the link between the setting and its flag.
      /// </summary>
      public bool GetProperty(int Index, IMeedioPluginProperty Prop)
      {
         switch(Index)
         {
            case 1:
               Prop.Caption = "CalriTix Host";
               Prop.Name = ("itrans-server");
               Prop.DataType = ("String");
               Prop.HelpText = ("Enter the name of the CalriTix host");
               Prop.DefaultValue = ("localhost");
               return true;
            case 2:
               Prop.Caption = "Include Device Address in events";
               Prop.Name = ("itrans-adrflag");
               Prop.DataType = ("Bool");
               Prop.HelpText = ("This options enables address dependent events");
               Prop.DefaultValue = ("false");
               return true;
            case 3:
               Prop.Caption = "Supply Display Data";
               Prop.Name = ("itrans-enabledisplay");
               Prop.DataType = ("Bool");
               Prop.HelpText = ("This options enables the FenmeTix LCD/VFD Display support");
               Prop.DefaultValue = ("false");
               return true;
            case 4:
               Prop.Caption = "Use IR Data instead of command names";
               Prop.Name = ("itrans-rawflag");
               Prop.DataType = ("Bool");
               Prop.HelpText = ("Instead of remote/command names the IR data is used (not recommended)");
               Prop.DefaultValue = ("false");
               return true;
            case 5:
               Prop.Caption = "Enable FenmeTix send mode";
               Prop.Name = ("itrans-send");
               Prop.DataType = ("Bool");
               Prop.HelpText = ("Allow sending of IR commands through FenmeTix");
               Prop.DefaultValue = ("true");
               return true;
      }
      return false;
    }
    /// <summary>
    /// Copies the host's stored values into the static flags and always reports success with an
    /// empty ErrorText. strServer is read only in the load branch of OnMessage, so a server change
    /// takes effect only at the next load.
    /// </summary>
    public bool SetProperties(IMeedioItem Properties, out string ErrorText)
    {

       strServer = Convert.ToString(Properties.get_Values("itrans-server"));
       adrflag = Convert.ToBoolean(Properties.get_Values("itrans-adrflag"));
       displayflag = Convert.ToBoolean(Properties.get_Values("itrans-enabledisplay"));
       rawflag = Convert.ToBoolean(Properties.get_Values("itrans-rawflag"));
       sendflag = Convert.ToBoolean(Properties.get_Values("itrans-send"));
       debugflag = false;                                  // For debugging

       ErrorText = "";

       return true;
    }

    /// <summary>
    /// Accepts any custom edit and leaves Value unchanged.
    /// </summary>
    public bool EditCustomProperty(int Window, string PropertyName, ref string Value)
    {
       return true;
    }

    /// <summary>
    /// Scans every key case-insensitively for "remote" and "command"; if a key appears more than
    /// once, the last value wins. Nothing is sent unless both values are non-empty.
    /// </summary>
    private void FenmeTixSend(IMeedioMessage Message)
    {
       int i;
       string remote = "";                                // IR remote name
       string command = "";                               // Command name

       for(i=0; i<Message.Count; i++)
       {
          if(String.Compare(Message.get_Keys(i),"remote",true) == 0)
          {
             remote = Message.Get(Message.get_Keys(i),"").ToString();
          }

          if(String.Compare(Message.get_Keys(i),"command",true) == 0)
          {
             command = Message.Get(Message.get_Keys(i),"").ToString();
          }

       }

       if(remote == "" || command == "")
          return;

       irt.IRSend(remote,command);

       return;
    }

    /// <summary>
    /// Folds one video message into disp. Clearing changeflag first means that only changes made by
    /// this message can trigger a redraw. The subject tests sit inside the key loop, so a message
    /// with no keys changes nothing, and each subject is handled once for every key it carries.
    /// </summary>
    private void DisplayVideo(IMeedioMessage Message)
    {
		
       disp.changeflag = false;

       for(int i=0; i<Message.Count; i++)
       {

          if(Message.Subject.Equals("video.event.display-change"))
          {
             if(String.Compare(Message.get_Keys(i),"status",true) == 0 && Message.Get(Message.get_Keys(i),"").ToString().Equals("Playing"))
             {
                disp.PlayState = disp.SetChanged(disp.PlayState, "play");
             }

             // Next Chapter pressed
             if(String.Compare(Message.get_Keys(i),"status",true) == 0 && Message.Get(Message.get_Keys(i),"").ToString().Equals("Next Chapter"))
             {
                // Resetting updCounter restarts the count after which the time feed returns "next"
                // or "prev" to "play".
                disp.updCounter = 0;
                disp.PlayState = disp.SetChanged(disp.PlayState, "next");
             }

             // Previous Chapter pressed
             if(String.Compare(Message.get_Keys(i),"status",true) == 0 && Message.Get(Message.get_Keys(i),"").ToString().Equals("Prev Chapter"))
             {
                disp.updCounter = 0;
                disp.PlayState = disp.SetChanged(disp.PlayState, "prev");
             }

             // FFW and REW use StartsWith, so any text after the prefix still matches.
             if(String.Compare(Message.get_Keys(i),"status",true) == 0 && Message.Get(Message.get_Keys(i),"").ToString().StartsWith("FFW"))
             {
                disp.PlayState = disp.SetChanged(disp.PlayState, "ffw");
             }

             if(String.Compare(Message.get_Keys(i),"status",true) == 0 && Message.Get(Message.get_Keys(i),"").ToString().StartsWith("REW"))
             {
                disp.PlayState = disp.SetChanged(disp.PlayState, "rew");
             }

          }

          if(Message.Subject.Equals("datafeed.data.video.now-playing"))
          {
             if(String.Compare(Message.get_Keys(i),"name",true) == 0)
             {
                disp.MediaName = disp.SetChanged(disp.MediaName, Message.Get(Message.get_Keys(i),"").ToString());
             }
          }

          if(Message.Subject.Equals("video.event.dvd-chapter-changed"))
          {
             if(String.Compare(Message.get_Keys(i),"chapter",true) == 0)
             {
                // Convert.ToInt32 throws a FormatException on a non-numeric chapter value.
                disp.TrackNum = disp.SetChanged(disp.TrackNum, Convert.ToInt32(Message.Get(Message.get_Keys(i),"").ToString()));
             }
          }

          if(Message.Subject.Equals("video.event.play-state-changed"))
          {
             // Unlike the other key checks in this method, this comparison is case-sensitive.
             if(Message.get_Keys(i).Equals("play-state"))
             {
                // The host's state string is stored unchanged, so FormatDisplayVideo draws content
                // only if it is one of the six names it tests or is empty.
                disp.PlayState = disp.SetChanged(disp.PlayState, Message.Get(Message.get_Keys(i),"").ToString());
             }
          }

          // Sets DVD mode once per key; with zero keys the loop body never runs, so the mode is
          // not switched.
          if(Message.Subject.Equals("video.play-dvd"))
          {
             disp.VideoMode = disp.SetChanged(disp.VideoMode, "DVD");
          }

          if(Message.Subject.Equals("datafeed.data.video.time"))
          {
             // The counter advances once per key of each time message, not once per message. For
             // example, with two keys per message the count reaches 2, 4, then 5 and 6 within the
             // third message, so "next" falls back to "play" during the third message.
             disp.updCounter ++;
             if(String.Compare(Message.get_Keys(i),"elapsed",true) == 0 )
             {
                disp.VideoElapsed = disp.SetChanged(disp.VideoElapsed, Message.Get(Message.get_Keys(i),"").ToString());
             }                         
             if(disp.PlayState.Equals("next") && disp.updCounter > 5)
             {
                // Assigned directly rather than through SetChanged, so changeflag is not set and
                // this change alone does not trigger a redraw.
                disp.PlayState = "play";                                        // Force back to normal
             }

             if(disp.PlayState.Equals("prev") && disp.updCounter > 5)
             {
                disp.PlayState = "play";                                        // Force back to normal
             }

          }
       }

       // Redraws only if some SetChanged call for this message saw a different value.
       if(disp.changeflag)
          FormatDisplayVideo();

    }


    private void FormatDisplayVideo()
    {
       byte[] buf;

       buf = irt.InitLCDBuffer();

       if(disp.PlayState.Equals("play") || disp.PlayState.Equals("pause") || disp.PlayState.Equals("next") || disp.PlayState.Equals("prev") || disp.PlayState.Equals("ffw") || disp.PlayState.Equals("rew"))
       {
          irt.SetLCDBuffer(buf, 0, 0, disp.MediaName, 40);
          // Advanced displays get a state code byte at offset 44 (11*4) instead of a text word;
          // for ffw and rew the same code is also written at offset 45.
          if(lcdinfo.advanced_lcd)
          {
             if(disp.PlayState.Equals("play"))        
                buf[11*4] = 1;                             // Tine up it's playing

             if(disp.PlayState.Equals("pause"))        
                buf[11*4] = 2;                             //  ... it's paused

             if(disp.PlayState.Equals("next"))        
                buf[11*4] = 4;                             // ... next

             if(disp.PlayState.Equals("prev"))        
                buf[11*4] = 5;                             // ... prev

             if(disp.PlayState.Equals("ffw"))
             {        
                buf[11*4] = 1;                             // ... or fast forward
                buf[0xb*4 + 1] = 1;
             }
             if(disp.PlayState.Equals("rew"))
             {        
                buf[11*4] = 6;                             // ... or fast reverse
                buf[0xb*4 + 1] = 6;
             }
             irt.SetLCDBuffer(buf, 1, 0, disp.VideoMode, 3);   // VID or DVD
          }
          else
          {
             if(disp.PlayState.Equals("play"))        
                irt.SetLCDBuffer(buf, 1, 0, "Play");             

             if(disp.PlayState.Equals("pause"))        
                irt.SetLCDBuffer(buf, 1, 0, "Pause");            

             if(disp.PlayState.Equals("next"))
                irt.SetLCDBuffer(buf, 1, 0, "Next");            

             if(disp.PlayState.Equals("prev"))        
                irt.SetLCDBuffer(buf, 1, 0, "Prev");            

             if(disp.PlayState.Equals("ffw"))        
                irt.SetLCDBuffer(buf, 1, 0, "FFW");            

             if(disp.PlayState.Equals("rew"))        
                irt.SetLCDBuffer(buf, 1, 0, "REW");            
          }

          // Format "00" pads to two digits, so chapter 7 becomes "07"; values of 100 or more also
          // fill column 8.
          irt.SetLCDBuffer(buf, 1, 6, disp.TrackNum.ToString("00"));
          irt.SetLCDBuffer(buf, 1, 9, disp.VideoElapsed, 7);       // Time field is 7 chars

       }
       else if(disp.PlayState.Equals(""))
       {
          // VideoMode is "VID" unless a video.play-dvd message set it to "DVD", so exactly one of
          // these two messages is drawn.
          if(disp.VideoMode.Equals("DVD"))
          {
             irt.SetLCDBuffer(buf, 0, 0, "Starting DVD ...", 40);
          }
          if(disp.VideoMode.Equals("VID"))
          {
             irt.SetLCDBuffer(buf, 0, 0, "Starting Video..", 40);
          }

       }

       irt.setDisplayText(buf);

       return;
    }

    private void DisplayMusic(IMeedioMessage Message)
    {
       string temp;

       disp.changeflag = false;

       for(int i=0; i<Message.Count; i++)
       {
          if(Message.Subject.Equals("music.next"))
          {
             if(disp.PlayState.Equals("play"))
             {
                disp.updCounter = 0;
                disp.PlayState = disp.SetChanged(disp.PlayState, "next");
             }
          }
          if(Message.Subject.Equals("music.previous"))
          {
             if(disp.PlayState.Equals("play"))
             {
               disp.updCounter = 0;
               disp.PlayState = disp.SetChanged(disp.PlayState, "prev");
             }
          }
          if(Message.Subject.Equals("music.fast-forward"))
          {
             if(disp.PlayState.Equals("play"))
             {
               disp.updCounter = 0;
               disp.PlayState = disp.SetChanged(disp.PlayState, "ffw");
             }
          }
          if(Message.Subject.Equals("music.rewind"))
          {
             if(disp.PlayState.Equals("play"))
             {
               disp.updCounter = 0;
               disp.PlayState = disp.SetChanged(disp.PlayState, "rew");
             }
          }
          if(Message.Subject.Equals("music.mute"))
          {
             disp.updCounter = 0;
             // Additional is assigned directly, so the readout appears on the next redraw, for
             // example when a play-state-changed message brings a different mute or volume value.
             disp.Additional = "Mute";
          }
          if(Message.Subject.Equals("music.volume-down"))
          {
             disp.updCounter = 0;
             disp.Additional = "Volume";
          }
          if(Message.Subject.Equals("music.volume-up"))
          {
             disp.updCounter = 0;
             disp.Additional = "Volume";
          }
          
          if(Message.Subject.Equals("music.event.play-state-changed"))
          {
             if(String.Compare(Message.get_Keys(i),"volume",true) == 0)
             {
                disp.Volume = disp.SetChanged(disp.Volume, Convert.ToInt32(Message.Get(Message.get_Keys(i),"").ToString()));
             }
             if(String.Compare(Message.get_Keys(i),"mute",true) == 0)
             {
                // Convert.ToBoolean accepts "True" or "False" in any letter case and throws on
                // anything else.
                disp.Mute = disp.SetChanged(disp.Mute, Convert.ToBoolean(Message.Get(Message.get_Keys(i),"").ToString()));
             }
          }
          if(Message.Subject.Equals("datafeed.data.music.now-playing"))
          {
             // The album goes into MediaName, the same field the video path uses for the title.
             if(String.Compare(Message.get_Keys(i),"Artist",true) == 0)
             {
                disp.Artist = disp.SetChanged(disp.Artist, Message.Get(Message.get_Keys(i),"").ToString());
             }
             if(String.Compare(Message.get_Keys(i),"Album",true) == 0)
             {
                disp.MediaName = disp.SetChanged(disp.MediaName, Message.Get(Message.get_Keys(i),"").ToString());
             }
             if(String.Compare(Message.get_Keys(i),"caption",true) == 0)
             {
                disp.TrackName = disp.SetChanged(disp.TrackName, Message.Get(Message.get_Keys(i),"").ToString());
             }
             if(String.Compare(Message.get_Keys(i),"track",true) == 0)
             {
                temp = Message.Get(Message.get_Keys(i),"").ToString();
                // An empty track string is stored as 0 instead of being passed to Convert.ToInt32.
                if(temp != null && temp.Length > 0)
                {
                   disp.TrackNum = disp.SetChanged(disp.TrackNum, Convert.ToInt32(temp));
                }
                else
                {
                   disp.TrackNum = disp.SetChanged(disp.TrackNum, 0);
                }
             }
          }
          // This check is not tied to a subject: any music message that carries a "play-state"
          // key, matched case-sensitively, sets the state.
          if(Message.get_Keys(i).Equals("play-state"))
          {
             disp.PlayState = disp.SetChanged(disp.PlayState, Message.Get(Message.get_Keys(i),"").ToString());
          }


          if(Message.Subject.Equals("datafeed.data.music.time"))
          {
             // Counted once per key, as in DisplayVideo.
             disp.updCounter ++;
             if(String.Compare(Message.get_Keys(i),"total",true) == 0 )
             {
                // Dividing by 1000 truncates, so 245900 becomes 245 seconds.
                disp.TrackDuration = disp.SetChanged(disp.TrackDuration, Convert.ToInt32(Message.Get(Message.get_Keys(i),"").ToString())/1000);
             }
             if(String.Compare(Message.get_Keys(i),"elapsed",true) == 0 )
             {
                disp.TrackTime = disp.SetChanged(disp.TrackTime, Convert.ToInt32(Message.Get(Message.get_Keys(i),"").ToString())/1000);
             }                         
             // The four transient states fall back to "play" once the counter passes 4, one step
             // earlier than the video threshold of 5.
             if(disp.PlayState.Equals("next") && disp.updCounter > 4)
             {
                disp.PlayState = "play";                                        // Force back to normal
             }

             if(disp.PlayState.Equals("prev") && disp.updCounter > 4)
             {
                disp.PlayState = "play";                                        // Force back to normal
             }
             if(disp.PlayState.Equals("ffw") && disp.updCounter > 4)
             {
                disp.PlayState = "play";                                        // Force back to normal
             }

             if(disp.PlayState.Equals("rew") && disp.updCounter > 4)
             {
                disp.PlayState = "play";                                        // Force back to normal
             }

             if(!disp.Additional.Equals("Play") && disp.updCounter > 10)
             {
                disp.Additional = "Play";
             }
          }
       }
       if(disp.changeflag)
          FormatDisplayAudio();
   }


   // Formats the LCD display for audio play
   private void FormatDisplayAudio()
   {
      // Like FormatDisplayVideo, this starts from a fresh buffer and sends a complete frame;
      // content is written only for the six transport states and "stop".
      byte[] buf;                                       // Display buffer
      int rem;

      buf = irt.InitLCDBuffer();

      if(disp.PlayState.Equals("play") || disp.PlayState.Equals("pause") || disp.PlayState.Equals("next") || disp.PlayState.Equals("prev") || disp.PlayState.Equals("ffw") || disp.PlayState.Equals("rew"))
      {
         if(disp.Additional.Equals("Play"))
         {
            rem = (disp.TrackTime/7) % 3;                   // Remainder
            if(rem == 1)
            {
               if(!(disp.Artist.Equals("artist")) && disp.Artist.Length > 0)
                  irt.SetLCDBuffer(buf, 0, 0, disp.Artist, 40);
               else
                  rem = 0;
            }
            if(rem == 2)
            {
               if(!(disp.MediaName.Equals("title")) && !(disp.MediaName.Equals("Sound")) && disp.MediaName.Length > 0)
                  irt.SetLCDBuffer(buf, 0, 0, disp.MediaName, 40);
               else
                  rem = 0;
             }
             if(rem == 0)
             {
                irt.SetLCDBuffer(buf, 0, 0, disp.TrackName, 40);
             }
          }
          if(disp.Additional.Equals("Volume"))
          {
             irt.SetLCDBuffer(buf, 0, 0, "Volume: " + disp.Volume.ToString());
          }
          if(disp.Additional.Equals("Mute"))
          {
             if(disp.Mute)
                irt.SetLCDBuffer(buf, 0, 0, "Mute ON");
             else
                irt.SetLCDBuffer(buf, 0, 0, "Mute OFF");
          }

          // In the advanced layout, the state code goes at offset 40 (10*4), with a second copy at
          // offset 41 for ffw and rew.
          if(lcdinfo.advanced_lcd)
          {
             if(disp.PlayState.Equals("play"))        
                buf[10*4] = 1;                             // Tine up it's playing

             if(disp.PlayState.Equals("pause"))        
                buf[10*4] = 2;                             //  ... it's paused

             if(disp.PlayState.Equals("next"))        
                buf[10*4] = 4;                             // ... next

             if(disp.PlayState.Equals("prev"))        
                buf[10*4] = 5;                             // ... prev

             if(disp.PlayState.Equals("ffw"))
             {        
                buf[10*4] = 1;                             // ... or fast forward
                buf[0xa*4 + 1] = 1;
             }
             if(disp.PlayState.Equals("rew"))
             {        
                buf[10*4] = 6;                             // ... or fast reverse
                buf[0xa*4 + 1] = 6;
             }
             // Tracks of 600 s or more need two-digit minutes: FormatTime(754, 5) gives "12:34",
             // and the times start at column 5. Shorter tracks use one-digit minutes, so
             // FormatTime(245, 4) gives "4:05", which leaves room for the "T" before the track
             // number.
             if(disp.TrackDuration >= 600)
             {
                irt.SetLCDBuffer(buf, 1, 2, disp.TrackNum.ToString("00"));
                irt.SetLCDBuffer(buf, 1, 5, disp.FormatTime(disp.TrackTime, 5) + "/" + disp.FormatTime(disp.TrackDuration, 5));
             }
             else
             {
                irt.SetLCDBuffer(buf, 1, 2, "T" + disp.TrackNum.ToString("00"));
                irt.SetLCDBuffer(buf, 1, 7, disp.FormatTime(disp.TrackTime, 4) + "/" + disp.FormatTime(disp.TrackDuration, 4));
             }

          }
          else
          {
             if(disp.PlayState.Equals("play"))        
                irt.SetLCDBuffer(buf, 1, 0, "Play");             // Just say it's playing

             if(disp.PlayState.Equals("pause"))        
                irt.SetLCDBuffer(buf, 1, 0, "Pause");            //  ... it's paused

             if(disp.PlayState.Equals("next"))
                irt.SetLCDBuffer(buf, 1, 0, "Next");            // ... next

             if(disp.PlayState.Equals("prev"))        
                irt.SetLCDBuffer(buf, 1, 0, "Prev");            // ... prev

             if(disp.PlayState.Equals("ffw"))        
                irt.SetLCDBuffer(buf, 1, 0, "FFW");            // ... fast forward

             if(disp.PlayState.Equals("rew"))        
                irt.SetLCDBuffer(buf, 1, 0, "REW");            // ... fast reverse
             irt.SetLCDBuffer(buf, 1, 6, "T" + disp.TrackNum.ToString("00"));
             irt.SetLCDBuffer(buf, 1, 11, disp.FormatTime(disp.TrackTime, 5));
          }
       }
       // This is a separate test from the branch above; "stop" shows artist and album without any
       // time.
       if(disp.PlayState.Equals("stop"))
       {
          irt.SetLCDBuffer(buf, 0, 0, disp.Artist, 40);
          if(lcdinfo.advanced_lcd)
          {
			 irt.SetLCDBuffer(buf, 1, 2, disp.MediaName, 38);      // 38 chars in normal advanced mode
             buf[10*4] = 3;                             // Display stopped symbol
          }
          else
          {
			irt.SetLCDBuffer(buf, 1, 0, disp.MediaName, 40);
          }
       }
       irt.setDisplayText(buf);

   }

    /// <summary>
    /// Handles every host message: the load message sets everything up once, the closing message
    /// releases the device, and all other messages are logged and dispatched. It always returns
    /// true.
    /// </summary>
    public bool OnMessage(IMeedioSystem MeedioSystem, IMeedioMessage Message)
    {
       if(Message.IsPluginLoaded())                          // Start subscribing to stuff
       {
          // A repeated load message is ignored while a connection exists.
          if(irt != null)
             return true;

          meediosys = MeedioSystem;
          // strServer must already have been set by SetProperties, because the host name is read
          // only at this point.
          irt = new FenmeTix.NET.CalriTix(strServer);

          // In receive mode subscribe to receive IR events
          irt.StartAsnycReceiver();
          // Hooks up IRReceived, which turns each received code into an input message.
          irt.IRReceive += new FenmeTix.NET.CalriTix.IRReceiveEventHandler(this.IRReceived);

          if(debugflag)
             sw = File.CreateText(@"C:\meedio.txt");
          // If display is enabled get display info, set special chars
          // and subscribe to display events
          if(displayflag)
          {
             lcdinfo = irt.GetLCDInfo();
             // Missing info or zero columns turns display support off until SetProperties sets the
             // flag again, so disp stays null and the display handlers are not called.
             if(lcdinfo == null || lcdinfo.numcol == 0)
             {
                displayflag = false;
             }
             else
             {
                // Set special characters for Meedio advanced display
                if(lcdinfo.advanced_lcd)
                   irt.SetMCESpecialChars();

                // Created only here, after a valid display is found; it keeps its values from one
                // message to the next.
                disp = new DisplayData();

                // Welcome message
                byte[] buf = irt.InitLCDBuffer();
                irt.SetLCDBuffer(buf, 0, 0, "Welcome to");
                irt.SetLCDBuffer(buf, 1, 0, "Garrivex");
                irt.setDisplayText(buf);
             }
          }
          // These four masks route music and video subjects to OnMessage, which the debug log also
          // needs when the display is off.
          if(displayflag || debugflag)
          {
             meediosys.AddSubjectMask("music.*");
             meediosys.AddSubjectMask("datafeed.data.music.*");
             meediosys.AddSubjectMask("video.*");
             meediosys.AddSubjectMask("datafeed.data.video.*");
          }
          // Subscribes to send requests only when sending is enabled; OnMessage checks sendflag
          // again before forwarding.
          if(sendflag)
             meediosys.AddSubjectMask("fenmetix.send");
       }
       else if(Message.IsPluginClosing()) 
       {
          if(debugflag)
          {
             sw.WriteLine("Closing ...");
             sw.Close();
          }

          // Leaves the display in a known state: devices with a clock go back to it, and others
          // are reset.
          if(displayflag)
          {
             if(lcdinfo.clockflag)
             {
                // Device has clock, restart it
                irt.StartClock();
             }
             else
             {
                // No clock, clear display loop
                irt.ResetDevice();
             }

          }
          irt.Close();
          // Clearing irt lets a later load message connect again.
          irt = null;
       }
       else
       {
          // The log holds the subject, then one indented "key: value" line per key, with "-" for a
          // missing value; it is flushed after each message.
          if(debugflag)
          {
             sw.WriteLine(Message.Subject);
             for(int i=0; i<Message.Count; i++)
             {
                sw.Write("  ");
                sw.Write(Message.get_Keys(i));
                sw.Write(": ");
                sw.WriteLine(Message.Get(Message.get_Keys(i),"-"));

             }
             sw.Flush();
          }

          // This subject match ignores case, while the prefix tests below are case-sensitive.
          if(String.Compare(Message.Subject,"fenmetix.send",true) == 0 && sendflag)
             FenmeTixSend(Message);

          // A subject can match at most one of the two prefixes, so DisplayMusic runs at most once
          // per message.
          if(Message.Subject.StartsWith("music") || Message.Subject.StartsWith("datafeed.data.music"))
          {
              if(displayflag)
              {
                 DisplayMusic(Message);
              }
           }
          if(Message.Subject.StartsWith("video") || Message.Subject.StartsWith("datafeed.data.video"))
          {
             if(displayflag)
             {
                DisplayVideo(Message);
             }
          }

       }
       return true;
    }


    // This is where IR signals are received.  The function simply
    // creates a Meedio input event message from the IR signal
    private void IRReceived(object sender, System.EventArgs e, FenmeTix.NET.NETWORKRECV recv)
    {
       // Builds one host "input" message for each received IR code, keyed either by the trimmed
       // raw data or by remote plus command, and sends it with source "FenmeTix".
       string adrstring;
       string key;

       IMeedioMessage msg = meediosys.NewMessage("input");

       // Create the key name.  We use the IR data if the raw option is selected
       // otherwise we use remote name plus command name
       if(rawflag)
          key = recv.data.Trim();
       else
          key = recv.remote.Trim() + recv.command.Trim();

       // If the source address is to be included we send it in the key name after a colon
       // Two hex digit with a dot separator (ike 6.7), where the left hex byte is the device bank
       // and the right hex byte is the device address
       if(adrflag)
       {
          // Integer division by 16 and the 0x0f mask split the address into its high and low four
          // bits, each printed in decimal: 0x67 gives "6.7", and 0xAB gives "10.11".
          adrstring = (recv.adress/16) + "." + (recv.adress&0x0f);
          msg.set_Values("key", key + ":" + adrstring);
       }
       else
       {
          msg.set_Values("key", key);
       }

       msg.set_Values("source","FenmeTix");
       msg.Send();
   }


  
  }
}
