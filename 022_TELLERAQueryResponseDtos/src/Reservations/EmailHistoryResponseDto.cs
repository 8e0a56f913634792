using System;

namespace TELLERA.QueryResponseDtos.Reservations
{
    /// <summary>
    /// One sent e-mail of the history. The property order is the column order of the browse grid:
    /// the sent date first and the message ID ninth, with the body after the visible columns.
    /// </summary>
    public class EmailHistoryResponseDto
    {
        public DateTime DateSent { get; set; }
        public string From { get; set; }
        public string To { get; set; }
        public string CC { get; set; }
        public string BCC { get; set; }
        public string Subject { get; set; }
        public string Source { get; set; }
        public string Attachment { get; set; }
        public int ID { get; set; }
        public string Body { get; set; }
    }
}
