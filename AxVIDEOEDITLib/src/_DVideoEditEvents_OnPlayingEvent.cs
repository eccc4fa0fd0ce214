namespace AxVIDEOEDITLib 
{
 /// <summary>
 /// Arguments of the OnPlaying event: the playback position.
 /// </summary>
 public class _DVideoEditEvents_OnPlayingEvent {
     public double iCurrent;

     public _DVideoEditEvents_OnPlayingEvent(double iCurrent) {
         this.iCurrent = iCurrent;
     }
 }
}
