namespace EvviZo {

    /// <summary>
    /// One consultation's vital signs: body weight (kg), body temperature, pulse and respiration
    /// rates, the attending vet, and the consultation it belongs to. A value of 0 means "not
    /// recorded".
    /// </summary>
    internal struct DataSet_Vital {
        internal int history_id;
        internal string date;
        internal double bw;
        internal double bt;
        internal int p_rate;
        internal int r_rate;
        internal string attending;
    }
}
