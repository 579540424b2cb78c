namespace QuasaTo
{
    /// <summary>
    /// The wizard pages, numbered in the order CreatePages adds them; navigation indexes Pages
    /// by these values.
    /// </summary>
    public enum PageScreens
    {
        Welcome,
        License,
        Facility,
        Directory,
        Network,
        ElteToSoftware,
        PhysicalTherapy,
        Chiro,
        PersonalTrainer,
        Nutrition,
        All,
        TPTFCD,
        OBVETRA,
        Install,
        Progress,
        Finish,
    }
}
