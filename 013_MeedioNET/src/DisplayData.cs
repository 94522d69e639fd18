using System;
namespace Meedio.NET
{
   /// <summary>
   /// Maintain the display data
   /// </summary>
   public class DisplayData
   {
      /// <summary>
      /// Plain public fields; the SetChanged overloads are what mark a redraw as needed, so writes
      /// that bypass them (such as forcing PlayState back to "play") do not trigger one.
      /// </summary>
      public string PlayState;
      public int Volume;
      public bool Mute;
      public string Artist;
      public string MediaName;
      public string TrackName;
      public int TrackNum;
      public int TotalTracks;
      public int TrackDuration;
      public int TrackTime;
      public long updCounter;
      public string Additional;
      public string VideoMode;
      public string VideoElapsed;
      public bool changeflag;

      /// <summary>
      /// changeflag starts cleared, and callers reset it before each message anyway.
      /// </summary>
      public DisplayData()
      {
         changeflag = false;

         PlayState = "";                               // "start", "pause" etc
         Additional = "Play";                             // What the second line shows
         VideoMode = "VID";
         VideoElapsed = "0:00:00";

      }

      /// <summary>
      /// The seconds are split into minutes and seconds. Length 5 pads minutes to two digits, so 75
      /// gives "01:15"; any other length gives "1:15". At 6000 seconds or more, minutes grow past
      /// two digits.
      /// </summary>
      public string FormatTime(int seconds, int length)
      {
         string ret;

         if(length == 5)
         {
            ret = (seconds/60).ToString("00") + ":" + (seconds%60).ToString("00");
         }
         else
         {
            ret = (seconds/60).ToString("0") + ":" + (seconds%60).ToString("00");
         }
         return ret;

      }

      /// <summary>
      /// Always returns src, so the caller assigns the result back. changeflag is only ever OR-ed
      /// here, never cleared, so the caller must reset it before a batch of updates.
      /// </summary>
      public int SetChanged(int target, int src)
      {
         bool changed;

         changed = true;                  // Default is changed, assume a comparison fails

         if(target == src)                // If the same?
         {
            changed = false;              // Yes, there was no change
            return src;
         }

         changeflag |= changed;           // Record it

         return src;                      // Return new value
      }

      public bool SetChanged(bool target, bool src)
      {
         bool changed;

         changed = true;                  // Default is changed, assume a comparison fails

         if(target == src)                // If the same?
         {
            changed = false;              // Yes, there was no change
            return src;
         }

         changeflag |= changed;           // Record it

         return src;                      // Return new value
      }

      /// <summary>
      /// A null target counts as changed, so the first assignment to an unset string field always
      /// sets changeflag.
      /// </summary>
      public string SetChanged(string target, string src)
      {
         bool changed;

         changed = true;                  // Default is changed, assume a comparison fails

         if(target != null)
         {
            if(target.Equals(src))        // If the same?
            {
               changed = false;           // Yes, there was no change
               return src;                      
            }
         }

         changeflag |= changed;           // Record it

         return src;                      // Return new value
      }
   }

}
