-- The report database (customer.mdb): table customerusb, the stones of the current report.
create table customerusb (StoneID integer, StoneName text collate nocase, Shape text collate nocase, Length text, Width text, Diameter text, MaxDia text, MinDia text, Depth text, Weight text);
