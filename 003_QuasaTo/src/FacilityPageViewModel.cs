/*
 * Serves as the view model for a wizard page that forwards facility name, slogan, address, contact
 * and web details directly to the WizardModel, and exposes the model's Metric flag as IsChecked.
 */
namespace QuasaTo
{
    public class FacilityPageViewModel : WizardPageViewModelBase
    {
        private WizardModel _wizardModel;

        /// <summary>
        /// These text properties store straight into the model and raise no change notice, so this
        /// class does not announce changes that other code makes to these model fields.
        /// </summary>
        public string FacilityName
        {
            get { return _wizardModel.FacilityName; }
            set { _wizardModel.FacilityName = value; }
        }

        public string FacilitySlogan
        {
            get { return _wizardModel.FacilitySlogan; }
            set { _wizardModel.FacilitySlogan = value; }
        }

        public string Address1
        {
            get { return _wizardModel.Address1; }
            set { _wizardModel.Address1 = value; }
        }
        public string Address2
        {
            get { return _wizardModel.Address2; }
            set { _wizardModel.Address2 = value; }
        }
        public string Address3
        {
            get { return _wizardModel.Address3; }
            set { _wizardModel.Address3 = value; }
        }
        public string City
        {
            get { return _wizardModel.City; }
            set { _wizardModel.City = value; }
        }
        public string AddState
        {
            get { return _wizardModel.AddState; }
            set { _wizardModel.AddState = value; }
        }
        public string Zip
        {
            get { return _wizardModel.Zip; }
            set { _wizardModel.Zip = value; }
        }
        public string Phone
        {
            get { return _wizardModel.Phone; }
            set { _wizardModel.Phone = value; }
        }
        public string Fax
        {
            get { return _wizardModel.Fax; }
            set { _wizardModel.Fax = value; }
        }
        public string WebSite
        {
            get { return _wizardModel.WebSite; }
            set { _wizardModel.WebSite = value; }
        }
        public string Email
        {
            get { return _wizardModel.Email; }
            set { _wizardModel.Email = value; }
        }
        /// <summary>
        /// Stands for the model's Metric flag. Unlike the text fields, its setter raises a notice
        /// under the property's own name.
        /// </summary>
        public bool IsChecked
        {
            get
            {
                return _wizardModel.Metric;
            }
            set
            {
                _wizardModel.Metric = value;
                OnPropertyChanged("IsChecked");
            }
        }

        public FacilityPageViewModel(WizardModel wizardModel)
            : base(wizardModel)
        {
            _wizardModel = wizardModel;
        }

        public override string DisplayName
        {
            get { return "Display Name"; }
        }

        /// <summary>
        /// Reports the page as valid unconditionally, so empty name, address or contact fields are
        /// accepted.
        /// </summary>
        internal override bool IsValid()
        {
            return true;
        }
    }
}
