namespace AxVIDEOEDITLib 
{
 /// <summary>
 /// Arguments of the Processing event: the position reached and the total duration.
 /// </summary>
 public class _DVideoEditEvents_ProcessingEvent {
     public double iCurPos;
     public double iDuration;

     public _DVideoEditEvents_ProcessingEvent(double iCurPos, double iDuration) {
         this.iCurPos = iCurPos;
         this.iDuration = iDuration;
     }
 }
}
